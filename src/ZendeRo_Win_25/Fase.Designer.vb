Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fase
	Inherits System.Windows.Forms.Form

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

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich. Das Bearbeiten ist nur mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fase))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.A2 = New System.Windows.Forms.NumericUpDown()
        Me.A1M = New System.Windows.Forms.Button()
        Me.A2M = New System.Windows.Forms.Button()
        Me.A2T = New System.Windows.Forms.Label()
        Me.A1 = New System.Windows.Forms.NumericUpDown()
        Me.LgM = New System.Windows.Forms.Button()
        Me.A1T = New System.Windows.Forms.Label()
        Me.Wi = New System.Windows.Forms.NumericUpDown()
        Me.WiT = New System.Windows.Forms.Label()
        Me.Lg = New System.Windows.Forms.NumericUpDown()
        Me.LgT = New System.Windows.Forms.Label()
        Me.AbWahl3 = New System.Windows.Forms.RadioButton()
        Me.AbWahl2 = New System.Windows.Forms.RadioButton()
        Me.AbWahl1 = New System.Windows.Forms.RadioButton()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.A2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.A1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Panel2)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(582, 286)
        Me.SC1.SplitterDistance = 360
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 81
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.A2)
        Me.Panel2.Controls.Add(Me.A1M)
        Me.Panel2.Controls.Add(Me.A2M)
        Me.Panel2.Controls.Add(Me.A2T)
        Me.Panel2.Controls.Add(Me.A1)
        Me.Panel2.Controls.Add(Me.LgM)
        Me.Panel2.Controls.Add(Me.A1T)
        Me.Panel2.Controls.Add(Me.Wi)
        Me.Panel2.Controls.Add(Me.WiT)
        Me.Panel2.Controls.Add(Me.Lg)
        Me.Panel2.Controls.Add(Me.LgT)
        Me.Panel2.Controls.Add(Me.AbWahl3)
        Me.Panel2.Controls.Add(Me.AbWahl2)
        Me.Panel2.Controls.Add(Me.AbWahl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 142)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 144)
        Me.Panel2.TabIndex = 87
        '
        'A2
        '
        Me.A2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.A2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.A2.DecimalPlaces = 3
        Me.A2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A2.Location = New System.Drawing.Point(65, 61)
        Me.A2.Margin = New System.Windows.Forms.Padding(0)
        Me.A2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(245, 18)
        Me.A2.TabIndex = 70
        Me.A2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'A1M
        '
        Me.A1M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A1M.BackColor = System.Drawing.SystemColors.Control
        Me.A1M.BackgroundImage = CType(resources.GetObject("A1M.BackgroundImage"), System.Drawing.Image)
        Me.A1M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.A1M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.A1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.A1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A1M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.A1M.Location = New System.Drawing.Point(334, 35)
        Me.A1M.Margin = New System.Windows.Forms.Padding(0)
        Me.A1M.Name = "A1M"
        Me.A1M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.A1M.Size = New System.Drawing.Size(18, 18)
        Me.A1M.TabIndex = 68
        Me.A1M.TabStop = False
        Me.A1M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.A1M.UseVisualStyleBackColor = False
        '
        'A2M
        '
        Me.A2M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A2M.BackColor = System.Drawing.SystemColors.Control
        Me.A2M.BackgroundImage = CType(resources.GetObject("A2M.BackgroundImage"), System.Drawing.Image)
        Me.A2M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.A2M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.A2M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.A2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A2M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.A2M.Location = New System.Drawing.Point(334, 61)
        Me.A2M.Margin = New System.Windows.Forms.Padding(0)
        Me.A2M.Name = "A2M"
        Me.A2M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.A2M.Size = New System.Drawing.Size(18, 18)
        Me.A2M.TabIndex = 71
        Me.A2M.TabStop = False
        Me.A2M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.A2M.UseVisualStyleBackColor = False
        '
        'A2T
        '
        Me.A2T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.A2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.A2T.Location = New System.Drawing.Point(10, 61)
        Me.A2T.Name = "A2T"
        Me.A2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.A2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.A2T.Size = New System.Drawing.Size(340, 18)
        Me.A2T.TabIndex = 69
        Me.A2T.Text = "A2"
        Me.A2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'A1
        '
        Me.A1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.A1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.A1.DecimalPlaces = 3
        Me.A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.A1.Location = New System.Drawing.Point(65, 36)
        Me.A1.Margin = New System.Windows.Forms.Padding(0)
        Me.A1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(245, 18)
        Me.A1.TabIndex = 67
        Me.A1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LgM
        '
        Me.LgM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LgM.BackColor = System.Drawing.SystemColors.Control
        Me.LgM.BackgroundImage = CType(resources.GetObject("LgM.BackgroundImage"), System.Drawing.Image)
        Me.LgM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LgM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LgM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LgM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LgM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LgM.Location = New System.Drawing.Point(334, 88)
        Me.LgM.Margin = New System.Windows.Forms.Padding(0)
        Me.LgM.Name = "LgM"
        Me.LgM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LgM.Size = New System.Drawing.Size(18, 18)
        Me.LgM.TabIndex = 74
        Me.LgM.TabStop = False
        Me.LgM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LgM.UseVisualStyleBackColor = False
        '
        'A1T
        '
        Me.A1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.A1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.A1T.Location = New System.Drawing.Point(10, 35)
        Me.A1T.Name = "A1T"
        Me.A1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.A1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.A1T.Size = New System.Drawing.Size(340, 18)
        Me.A1T.TabIndex = 66
        Me.A1T.Text = "A1"
        Me.A1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Wi
        '
        Me.Wi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Wi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Wi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Wi.DecimalPlaces = 3
        Me.Wi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wi.Location = New System.Drawing.Point(65, 114)
        Me.Wi.Margin = New System.Windows.Forms.Padding(0)
        Me.Wi.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Wi.Name = "Wi"
        Me.Wi.Size = New System.Drawing.Size(245, 18)
        Me.Wi.TabIndex = 76
        Me.Wi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WiT
        '
        Me.WiT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WiT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WiT.Cursor = System.Windows.Forms.Cursors.Default
        Me.WiT.Location = New System.Drawing.Point(10, 113)
        Me.WiT.Name = "WiT"
        Me.WiT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WiT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WiT.Size = New System.Drawing.Size(340, 18)
        Me.WiT.TabIndex = 75
        Me.WiT.Text = "W"
        Me.WiT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lg
        '
        Me.Lg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg.DecimalPlaces = 3
        Me.Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg.Location = New System.Drawing.Point(65, 88)
        Me.Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Lg.Name = "Lg"
        Me.Lg.Size = New System.Drawing.Size(245, 18)
        Me.Lg.TabIndex = 73
        Me.Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LgT
        '
        Me.LgT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LgT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LgT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LgT.Location = New System.Drawing.Point(10, 87)
        Me.LgT.Name = "LgT"
        Me.LgT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LgT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LgT.Size = New System.Drawing.Size(340, 18)
        Me.LgT.TabIndex = 72
        Me.LgT.Text = "LgT"
        Me.LgT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AbWahl3
        '
        Me.AbWahl3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AbWahl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AbWahl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AbWahl3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbWahl3.FlatAppearance.BorderSize = 0
        Me.AbWahl3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AbWahl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbWahl3.Location = New System.Drawing.Point(242, 8)
        Me.AbWahl3.Margin = New System.Windows.Forms.Padding(0)
        Me.AbWahl3.Name = "AbWahl3"
        Me.AbWahl3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AbWahl3.Size = New System.Drawing.Size(110, 18)
        Me.AbWahl3.TabIndex = 89
        Me.AbWahl3.Text = "AbWahl3"
        Me.AbWahl3.UseVisualStyleBackColor = False
        '
        'AbWahl2
        '
        Me.AbWahl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AbWahl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AbWahl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AbWahl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbWahl2.FlatAppearance.BorderSize = 0
        Me.AbWahl2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AbWahl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbWahl2.Location = New System.Drawing.Point(125, 8)
        Me.AbWahl2.Margin = New System.Windows.Forms.Padding(0)
        Me.AbWahl2.Name = "AbWahl2"
        Me.AbWahl2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AbWahl2.Size = New System.Drawing.Size(110, 18)
        Me.AbWahl2.TabIndex = 88
        Me.AbWahl2.Text = "AbWahl2"
        Me.AbWahl2.UseVisualStyleBackColor = False
        '
        'AbWahl1
        '
        Me.AbWahl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AbWahl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AbWahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AbWahl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbWahl1.FlatAppearance.BorderSize = 0
        Me.AbWahl1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AbWahl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbWahl1.Location = New System.Drawing.Point(9, 8)
        Me.AbWahl1.Margin = New System.Windows.Forms.Padding(0)
        Me.AbWahl1.Name = "AbWahl1"
        Me.AbWahl1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AbWahl1.Size = New System.Drawing.Size(110, 18)
        Me.AbWahl1.TabIndex = 87
        Me.AbWahl1.Text = "AbWahl1"
        Me.AbWahl1.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 60)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl5, Me.Wahl7, Me.Wahl3, Me.Wahl4, Me.Wahl6, Me.Wahl8})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(360, 286)
        Me.Wahl.TabIndex = 81
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Fase01
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(80, 60)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Fase02
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 60)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Fase05
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(80, 60)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Fase07
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(80, 60)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Fase03
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(80, 60)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Fase04
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(80, 60)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Fase06
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(80, 60)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = My.Resources.Resources.Fase08
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(80, 60)
        Me.Wahl8.Tag = "8"
        Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.InfoBild.Size = New System.Drawing.Size(217, 286)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 18
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsFix, Me.mnuTsErw})
        Me.mnuTS.Location = New System.Drawing.Point(1, 287)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(582, 42)
        Me.mnuTS.TabIndex = 80
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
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
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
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
        Me.Panel1.Location = New System.Drawing.Point(1, 284)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(582, 3)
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
        'Fase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(584, 330)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Fase"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Fase"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.A2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.A1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As SplitContainer
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wi As System.Windows.Forms.NumericUpDown
    Public WithEvents WiT As System.Windows.Forms.Label
    Friend WithEvents Lg As System.Windows.Forms.NumericUpDown
    Public WithEvents LgM As System.Windows.Forms.Button
    Public WithEvents LgT As System.Windows.Forms.Label
    Friend WithEvents A2 As System.Windows.Forms.NumericUpDown
    Public WithEvents A2M As System.Windows.Forms.Button
    Public WithEvents A2T As System.Windows.Forms.Label
    Friend WithEvents A1 As System.Windows.Forms.NumericUpDown
    Public WithEvents A1M As System.Windows.Forms.Button
    Public WithEvents A1T As System.Windows.Forms.Label
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Friend WithEvents TT As ToolTip
    Public WithEvents AbWahl3 As RadioButton
    Public WithEvents AbWahl2 As RadioButton
    Public WithEvents AbWahl1 As RadioButton
    Friend WithEvents Wahl8 As ToolStripButton
    Friend WithEvents Panel1 As Panel
    Public WithEvents mnuTsOK1 As ToolStripButton
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ESC As Button
End Class
End Namespace
