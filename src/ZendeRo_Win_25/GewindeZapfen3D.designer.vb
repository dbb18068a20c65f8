Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GewindeZapfen3D
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New Global.System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GewindeZapfen3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.GW1 = New System.Windows.Forms.RadioButton()
        Me.GW4 = New System.Windows.Forms.RadioButton()
        Me.G2_M1 = New System.Windows.Forms.Button()
        Me.GW3 = New System.Windows.Forms.RadioButton()
        Me.GW2 = New System.Windows.Forms.RadioButton()
        Me.L2 = New System.Windows.Forms.NumericUpDown()
        Me.G = New System.Windows.Forms.ComboBox()
        Me.L1 = New System.Windows.Forms.NumericUpDown()
        Me.GT = New System.Windows.Forms.Label()
        Me.G2_M2 = New System.Windows.Forms.Button()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.L2T = New System.Windows.Forms.Label()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.L1T = New System.Windows.Forms.Label()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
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
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.Location = New System.Drawing.Point(2, 2)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.GW1)
        Me.SC1.Panel1.Controls.Add(Me.GW4)
        Me.SC1.Panel1.Controls.Add(Me.G2_M1)
        Me.SC1.Panel1.Controls.Add(Me.GW3)
        Me.SC1.Panel1.Controls.Add(Me.GW2)
        Me.SC1.Panel1.Controls.Add(Me.L2)
        Me.SC1.Panel1.Controls.Add(Me.G)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.GT)
        Me.SC1.Panel1.Controls.Add(Me.G2_M2)
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.L2T)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.L1T)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelOp)
        Me.SC1.Size = New System.Drawing.Size(494, 317)
        Me.SC1.SplitterDistance = 250
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 77
        '
        'GW1
        '
        Me.GW1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GW1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GW1.FlatAppearance.BorderSize = 0
        Me.GW1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GW1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GW1.ForeColor = System.Drawing.Color.Black
        Me.GW1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GW1.Location = New System.Drawing.Point(9, 110)
        Me.GW1.Margin = New System.Windows.Forms.Padding(0)
        Me.GW1.Name = "GW1"
        Me.GW1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GW1.Size = New System.Drawing.Size(48, 18)
        Me.GW1.TabIndex = 45
        Me.GW1.Text = "M"
        Me.GW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.GW1.UseVisualStyleBackColor = False
        '
        'GW4
        '
        Me.GW4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GW4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GW4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GW4.FlatAppearance.BorderSize = 0
        Me.GW4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GW4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GW4.ForeColor = System.Drawing.Color.Black
        Me.GW4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GW4.Location = New System.Drawing.Point(192, 110)
        Me.GW4.Margin = New System.Windows.Forms.Padding(0)
        Me.GW4.Name = "GW4"
        Me.GW4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GW4.Size = New System.Drawing.Size(48, 18)
        Me.GW4.TabIndex = 48
        Me.GW4.Text = "PG"
        Me.GW4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.GW4.UseVisualStyleBackColor = False
        '
        'G2_M1
        '
        Me.G2_M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G2_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.G2_M1.BackgroundImage = Global.My.Resources.Resources.mnuTsHil
        Me.G2_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.G2_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G2_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.G2_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.G2_M1.Location = New System.Drawing.Point(225, 165)
        Me.G2_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.G2_M1.Name = "G2_M1"
        Me.G2_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G2_M1.Size = New System.Drawing.Size(16, 17)
        Me.G2_M1.TabIndex = 73
        Me.G2_M1.TabStop = False
        Me.G2_M1.UseVisualStyleBackColor = False
        '
        'GW3
        '
        Me.GW3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GW3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GW3.FlatAppearance.BorderSize = 0
        Me.GW3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GW3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GW3.ForeColor = System.Drawing.Color.Black
        Me.GW3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GW3.Location = New System.Drawing.Point(131, 110)
        Me.GW3.Margin = New System.Windows.Forms.Padding(0)
        Me.GW3.Name = "GW3"
        Me.GW3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GW3.Size = New System.Drawing.Size(48, 18)
        Me.GW3.TabIndex = 47
        Me.GW3.Text = "ZO"
        Me.GW3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.GW3.UseVisualStyleBackColor = False
        '
        'GW2
        '
        Me.GW2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GW2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GW2.FlatAppearance.BorderSize = 0
        Me.GW2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GW2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GW2.ForeColor = System.Drawing.Color.Black
        Me.GW2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GW2.Location = New System.Drawing.Point(70, 110)
        Me.GW2.Margin = New System.Windows.Forms.Padding(0)
        Me.GW2.Name = "GW2"
        Me.GW2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GW2.Size = New System.Drawing.Size(48, 18)
        Me.GW2.TabIndex = 46
        Me.GW2.Text = "MF"
        Me.GW2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.GW2.UseVisualStyleBackColor = False
        '
        'L2
        '
        Me.L2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.DecimalPlaces = 2
        Me.L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L2.Location = New System.Drawing.Point(75, 189)
        Me.L2.Margin = New System.Windows.Forms.Padding(0)
        Me.L2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.L2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(132, 16)
        Me.L2.TabIndex = 72
        Me.L2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.L2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'G
        '
        Me.G.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G.BackColor = System.Drawing.SystemColors.Window
        Me.G.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.G.DropDownWidth = 148
        Me.G.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.G.Location = New System.Drawing.Point(75, 137)
        Me.G.MaxDropDownItems = 20
        Me.G.Name = "G"
        Me.G.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G.Size = New System.Drawing.Size(166, 21)
        Me.G.TabIndex = 51
        '
        'L1
        '
        Me.L1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DecimalPlaces = 2
        Me.L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.L1.Location = New System.Drawing.Point(75, 165)
        Me.L1.Margin = New System.Windows.Forms.Padding(0)
        Me.L1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.L1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(132, 16)
        Me.L1.TabIndex = 71
        Me.L1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.L1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GT
        '
        Me.GT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GT.Cursor = System.Windows.Forms.Cursors.Default
        Me.GT.Location = New System.Drawing.Point(10, 136)
        Me.GT.Name = "GT"
        Me.GT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GT.Size = New System.Drawing.Size(231, 21)
        Me.GT.TabIndex = 52
        Me.GT.Text = "G"
        Me.GT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'G2_M2
        '
        Me.G2_M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G2_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.G2_M2.BackgroundImage = Global.My.Resources.Resources.mnuTsHil
        Me.G2_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.G2_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G2_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.G2_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.G2_M2.Location = New System.Drawing.Point(225, 190)
        Me.G2_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.G2_M2.Name = "G2_M2"
        Me.G2_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G2_M2.Size = New System.Drawing.Size(16, 17)
        Me.G2_M2.TabIndex = 74
        Me.G2_M2.TabStop = False
        Me.G2_M2.UseVisualStyleBackColor = False
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(6, 265)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(238, 18)
        Me.Ha.TabIndex = 78
        Me.Ha.TabStop = False
        Me.Ha.Text = "Ha"
        Me.Ha.UseVisualStyleBackColor = False
        '
        'L2T
        '
        Me.L2T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L2T.Location = New System.Drawing.Point(10, 189)
        Me.L2T.Name = "L2T"
        Me.L2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2T.Size = New System.Drawing.Size(231, 16)
        Me.L2T.TabIndex = 76
        Me.L2T.Text = "L2"
        Me.L2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ma
        '
        Me.Ma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ma.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ma.Location = New System.Drawing.Point(6, 289)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(238, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'L1T
        '
        Me.L1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1T.Location = New System.Drawing.Point(10, 165)
        Me.L1T.Name = "L1T"
        Me.L1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1T.Size = New System.Drawing.Size(231, 16)
        Me.L1T.TabIndex = 75
        Me.L1T.Text = "L1"
        Me.L1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 80)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(250, 104)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = Global.My.Resources.Resources._3D_01_GewindeZapfen
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(35, 15, 15, 15)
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
        Me.Wahl2.Image = Global.My.Resources.Resources._3D_02_GewindeZapfen
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(15)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.InfoBild.Size = New System.Drawing.Size(241, 289)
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
        Me.PanelOp.Location = New System.Drawing.Point(0, 289)
        Me.PanelOp.Name = "PanelOp"
        Me.PanelOp.Size = New System.Drawing.Size(241, 28)
        Me.PanelOp.TabIndex = 48
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(202, 6)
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
        Me.DezAnzeigeT.Size = New System.Drawing.Size(229, 16)
        Me.DezAnzeigeT.TabIndex = 46
        Me.DezAnzeigeT.Text = "D1"
        Me.DezAnzeigeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Location = New System.Drawing.Point(2, 319)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(494, 42)
        Me.mnuTS.TabIndex = 78
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = Global.My.Resources.Resources.mnuTsAus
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
        Me.mnuTsOK0.Image = Global.My.Resources.Resources.mnuTsOK
        Me.mnuTsOK0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK0.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        Me.mnuTsOK0.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = Global.My.Resources.Resources.mnuTsOK1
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
        Me.mnuTsOk2.Image = Global.My.Resources.Resources.mnuTsOK2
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
        Me.Panel4.Location = New System.Drawing.Point(2, 316)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(494, 3)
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
        'GewindeZapfen3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(498, 363)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GewindeZapfen3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Gewinde3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOp.ResumeLayout(False)
        CType(Me.De, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents Ha As System.Windows.Forms.CheckBox
    Public WithEvents Ma As System.Windows.Forms.CheckBox
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents De As System.Windows.Forms.NumericUpDown
    Public WithEvents DezAnzeigeT As System.Windows.Forms.Label
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents G As System.Windows.Forms.ComboBox
    Public WithEvents GT As System.Windows.Forms.Label
    Public WithEvents GW1 As System.Windows.Forms.RadioButton
    Public WithEvents GW4 As System.Windows.Forms.RadioButton
    Public WithEvents GW2 As System.Windows.Forms.RadioButton
    Public WithEvents GW3 As System.Windows.Forms.RadioButton
    Public WithEvents G2_M1 As System.Windows.Forms.Button
    Friend WithEvents L2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents L1 As System.Windows.Forms.NumericUpDown
    Public WithEvents G2_M2 As System.Windows.Forms.Button
    Public WithEvents L2T As System.Windows.Forms.Label
    Public WithEvents L1T As System.Windows.Forms.Label
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents PanelOp As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOk2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ESC As System.Windows.Forms.Button
End Class
End Namespace
