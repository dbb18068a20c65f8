Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einstich3D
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstich3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Messen_5 = New System.Windows.Forms.Button()
        Me.Messen_4 = New System.Windows.Forms.Button()
        Me.E_F2 = New System.Windows.Forms.NumericUpDown()
        Me.E_F1 = New System.Windows.Forms.NumericUpDown()
        Me.E_d2 = New System.Windows.Forms.NumericUpDown()
        Me.E_n = New System.Windows.Forms.NumericUpDown()
        Me.E_m = New System.Windows.Forms.NumericUpDown()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Messen_2 = New System.Windows.Forms.Button()
        Me.Messen_1 = New System.Windows.Forms.Button()
        Me.Messen_0 = New System.Windows.Forms.Button()
        Me.Messen_3 = New System.Windows.Forms.Button()
        Me.E_d1 = New System.Windows.Forms.NumericUpDown()
        Me.Text_0 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.Text_2 = New System.Windows.Forms.Label()
        Me.Text_3 = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.PanelOp = New System.Windows.Forms.Panel()
        Me.InfoBild2 = New System.Windows.Forms.PictureBox()
        Me.L = New System.Windows.Forms.ComboBox()
        Me.InfoText = New System.Windows.Forms.TextBox()
        Me.InEingabe = New System.Windows.Forms.Button()
        Me.De = New System.Windows.Forms.NumericUpDown()
        Me.DezAnzeigeT = New System.Windows.Forms.Label()
        Me.LT = New System.Windows.Forms.Label()
        Me.Panel472 = New System.Windows.Forms.Panel()
        Me.E_W_472_1 = New System.Windows.Forms.RadioButton()
        Me.E_W_472_2 = New System.Windows.Forms.RadioButton()
        Me.Panel471 = New System.Windows.Forms.Panel()
        Me.E_W_471_1 = New System.Windows.Forms.RadioButton()
        Me.E_W_471_2 = New System.Windows.Forms.RadioButton()
        Me.E_W_471_3 = New System.Windows.Forms.RadioButton()
        Me.E_W_471_4 = New System.Windows.Forms.RadioButton()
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
        CType(Me.E_F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_d2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_n, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_m, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
        CType(Me.E_d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOp.SuspendLayout()
        CType(Me.InfoBild2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.De, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel472.SuspendLayout()
        Me.Panel471.SuspendLayout()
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
        Me.SC1.Panel1.Controls.Add(Me.Messen_5)
        Me.SC1.Panel1.Controls.Add(Me.Messen_4)
        Me.SC1.Panel1.Controls.Add(Me.E_F2)
        Me.SC1.Panel1.Controls.Add(Me.E_F1)
        Me.SC1.Panel1.Controls.Add(Me.E_d2)
        Me.SC1.Panel1.Controls.Add(Me.E_n)
        Me.SC1.Panel1.Controls.Add(Me.E_m)
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.Messen_2)
        Me.SC1.Panel1.Controls.Add(Me.Messen_1)
        Me.SC1.Panel1.Controls.Add(Me.Messen_0)
        Me.SC1.Panel1.Controls.Add(Me.Messen_3)
        Me.SC1.Panel1.Controls.Add(Me.E_d1)
        Me.SC1.Panel1.Controls.Add(Me.Text_0)
        Me.SC1.Panel1.Controls.Add(Me.Label52)
        Me.SC1.Panel1.Controls.Add(Me.Label53)
        Me.SC1.Panel1.Controls.Add(Me.Text_1)
        Me.SC1.Panel1.Controls.Add(Me.Text_2)
        Me.SC1.Panel1.Controls.Add(Me.Text_3)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelOp)
        Me.SC1.Size = New System.Drawing.Size(620, 420)
        Me.SC1.SplitterDistance = 300
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 81
        '
        'Messen_5
        '
        Me.Messen_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_5.BackgroundImage = CType(resources.GetObject("Messen_5.BackgroundImage"), System.Drawing.Image)
        Me.Messen_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_5.Location = New System.Drawing.Point(273, 252)
        Me.Messen_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_5.Name = "Messen_5"
        Me.Messen_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_5.Size = New System.Drawing.Size(16, 16)
        Me.Messen_5.TabIndex = 85
        Me.Messen_5.TabStop = False
        Me.Messen_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_5.UseVisualStyleBackColor = False
        '
        'Messen_4
        '
        Me.Messen_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_4.BackgroundImage = CType(resources.GetObject("Messen_4.BackgroundImage"), System.Drawing.Image)
        Me.Messen_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_4.Location = New System.Drawing.Point(273, 228)
        Me.Messen_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_4.Name = "Messen_4"
        Me.Messen_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_4.Size = New System.Drawing.Size(16, 16)
        Me.Messen_4.TabIndex = 84
        Me.Messen_4.TabStop = False
        Me.Messen_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_4.UseVisualStyleBackColor = False
        '
        'E_F2
        '
        Me.E_F2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_F2.DecimalPlaces = 2
        Me.E_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.E_F2.Location = New System.Drawing.Point(67, 252)
        Me.E_F2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_F2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_F2.Name = "E_F2"
        Me.E_F2.Size = New System.Drawing.Size(191, 16)
        Me.E_F2.TabIndex = 71
        Me.E_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'E_F1
        '
        Me.E_F1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_F1.DecimalPlaces = 2
        Me.E_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.E_F1.Location = New System.Drawing.Point(67, 228)
        Me.E_F1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_F1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_F1.Name = "E_F1"
        Me.E_F1.Size = New System.Drawing.Size(191, 16)
        Me.E_F1.TabIndex = 69
        Me.E_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'E_d2
        '
        Me.E_d2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_d2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_d2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_d2.DecimalPlaces = 2
        Me.E_d2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_d2.Location = New System.Drawing.Point(67, 156)
        Me.E_d2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_d2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_d2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.E_d2.Name = "E_d2"
        Me.E_d2.Size = New System.Drawing.Size(191, 16)
        Me.E_d2.TabIndex = 41
        Me.E_d2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_d2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'E_n
        '
        Me.E_n.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_n.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_n.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_n.DecimalPlaces = 2
        Me.E_n.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_n.Location = New System.Drawing.Point(67, 204)
        Me.E_n.Margin = New System.Windows.Forms.Padding(0)
        Me.E_n.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_n.Name = "E_n"
        Me.E_n.Size = New System.Drawing.Size(191, 16)
        Me.E_n.TabIndex = 45
        Me.E_n.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_n.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'E_m
        '
        Me.E_m.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_m.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_m.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_m.DecimalPlaces = 2
        Me.E_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_m.Location = New System.Drawing.Point(67, 180)
        Me.E_m.Margin = New System.Windows.Forms.Padding(0)
        Me.E_m.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_m.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.E_m.Name = "E_m"
        Me.E_m.Size = New System.Drawing.Size(191, 16)
        Me.E_m.TabIndex = 43
        Me.E_m.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_m.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(6, 372)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(288, 18)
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
        Me.Ma.Location = New System.Drawing.Point(6, 394)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(288, 18)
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
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(300, 119)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources._3D_01_Einstich
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(40, 20, 20, 20)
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
        Me.Wahl2.Image = My.Resources.Resources._3D_02_Einstich
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(20)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Messen_2
        '
        Me.Messen_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_2.BackgroundImage = CType(resources.GetObject("Messen_2.BackgroundImage"), System.Drawing.Image)
        Me.Messen_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_2.Location = New System.Drawing.Point(273, 177)
        Me.Messen_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_2.Name = "Messen_2"
        Me.Messen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_2.Size = New System.Drawing.Size(16, 16)
        Me.Messen_2.TabIndex = 42
        Me.Messen_2.TabStop = False
        Me.Messen_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_2.UseVisualStyleBackColor = False
        '
        'Messen_1
        '
        Me.Messen_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_1.BackgroundImage = CType(resources.GetObject("Messen_1.BackgroundImage"), System.Drawing.Image)
        Me.Messen_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_1.Location = New System.Drawing.Point(273, 156)
        Me.Messen_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_1.Name = "Messen_1"
        Me.Messen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_1.Size = New System.Drawing.Size(16, 16)
        Me.Messen_1.TabIndex = 40
        Me.Messen_1.TabStop = False
        Me.Messen_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_1.UseVisualStyleBackColor = False
        '
        'Messen_0
        '
        Me.Messen_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_0.BackgroundImage = CType(resources.GetObject("Messen_0.BackgroundImage"), System.Drawing.Image)
        Me.Messen_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_0.Location = New System.Drawing.Point(273, 132)
        Me.Messen_0.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_0.Name = "Messen_0"
        Me.Messen_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_0.Size = New System.Drawing.Size(16, 16)
        Me.Messen_0.TabIndex = 38
        Me.Messen_0.TabStop = False
        Me.Messen_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_0.UseVisualStyleBackColor = False
        '
        'Messen_3
        '
        Me.Messen_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_3.BackgroundImage = CType(resources.GetObject("Messen_3.BackgroundImage"), System.Drawing.Image)
        Me.Messen_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_3.Location = New System.Drawing.Point(273, 201)
        Me.Messen_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_3.Name = "Messen_3"
        Me.Messen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_3.Size = New System.Drawing.Size(16, 16)
        Me.Messen_3.TabIndex = 44
        Me.Messen_3.TabStop = False
        Me.Messen_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_3.UseVisualStyleBackColor = False
        '
        'E_d1
        '
        Me.E_d1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_d1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_d1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_d1.DecimalPlaces = 2
        Me.E_d1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_d1.Location = New System.Drawing.Point(67, 132)
        Me.E_d1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_d1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_d1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.E_d1.Name = "E_d1"
        Me.E_d1.Size = New System.Drawing.Size(191, 16)
        Me.E_d1.TabIndex = 39
        Me.E_d1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.E_d1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Text_0
        '
        Me.Text_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_0.Location = New System.Drawing.Point(6, 132)
        Me.Text_0.Name = "Text_0"
        Me.Text_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_0.Size = New System.Drawing.Size(288, 16)
        Me.Text_0.TabIndex = 34
        Me.Text_0.Text = "d1"
        Me.Text_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Location = New System.Drawing.Point(6, 252)
        Me.Label52.Name = "Label52"
        Me.Label52.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(288, 16)
        Me.Label52.TabIndex = 72
        Me.Label52.Text = "F2  x45°"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Location = New System.Drawing.Point(6, 228)
        Me.Label53.Name = "Label53"
        Me.Label53.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(288, 16)
        Me.Label53.TabIndex = 70
        Me.Label53.Text = "F1  x45°"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Text_1
        '
        Me.Text_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_1.Location = New System.Drawing.Point(6, 156)
        Me.Text_1.Name = "Text_1"
        Me.Text_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_1.Size = New System.Drawing.Size(288, 16)
        Me.Text_1.TabIndex = 35
        Me.Text_1.Text = "d2"
        Me.Text_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Text_2
        '
        Me.Text_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_2.Location = New System.Drawing.Point(6, 180)
        Me.Text_2.Name = "Text_2"
        Me.Text_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_2.Size = New System.Drawing.Size(288, 16)
        Me.Text_2.TabIndex = 36
        Me.Text_2.Text = "m"
        Me.Text_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Text_3
        '
        Me.Text_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_3.Location = New System.Drawing.Point(6, 204)
        Me.Text_3.Name = "Text_3"
        Me.Text_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_3.Size = New System.Drawing.Size(288, 16)
        Me.Text_3.TabIndex = 37
        Me.Text_3.Text = "n"
        Me.Text_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.InfoBild.Size = New System.Drawing.Size(317, 170)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'PanelOp
        '
        Me.PanelOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelOp.Controls.Add(Me.InfoBild2)
        Me.PanelOp.Controls.Add(Me.L)
        Me.PanelOp.Controls.Add(Me.InfoText)
        Me.PanelOp.Controls.Add(Me.InEingabe)
        Me.PanelOp.Controls.Add(Me.De)
        Me.PanelOp.Controls.Add(Me.DezAnzeigeT)
        Me.PanelOp.Controls.Add(Me.LT)
        Me.PanelOp.Controls.Add(Me.Panel472)
        Me.PanelOp.Controls.Add(Me.Panel471)
        Me.PanelOp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOp.Location = New System.Drawing.Point(0, 170)
        Me.PanelOp.Name = "PanelOp"
        Me.PanelOp.Size = New System.Drawing.Size(317, 250)
        Me.PanelOp.TabIndex = 50
        '
        'InfoBild2
        '
        Me.InfoBild2.BackColor = System.Drawing.Color.White
        Me.InfoBild2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild2.Location = New System.Drawing.Point(6, 6)
        Me.InfoBild2.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild2.Name = "InfoBild2"
        Me.InfoBild2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild2.Size = New System.Drawing.Size(68, 68)
        Me.InfoBild2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild2.TabIndex = 85
        Me.InfoBild2.TabStop = False
        '
        'L
        '
        Me.L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L.FormattingEnabled = True
        Me.L.Location = New System.Drawing.Point(77, 79)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(233, 21)
        Me.L.TabIndex = 84
        '
        'InfoText
        '
        Me.InfoText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoText.BackColor = System.Drawing.Color.White
        Me.InfoText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoText.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText.Location = New System.Drawing.Point(77, 6)
        Me.InfoText.Multiline = True
        Me.InfoText.Name = "InfoText"
        Me.InfoText.ReadOnly = True
        Me.InfoText.Size = New System.Drawing.Size(233, 68)
        Me.InfoText.TabIndex = 51
        Me.InfoText.WordWrap = False
        '
        'InEingabe
        '
        Me.InEingabe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InEingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InEingabe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.InEingabe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InEingabe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InEingabe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InEingabe.Location = New System.Drawing.Point(6, 194)
        Me.InEingabe.Margin = New System.Windows.Forms.Padding(0)
        Me.InEingabe.Name = "InEingabe"
        Me.InEingabe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InEingabe.Size = New System.Drawing.Size(306, 25)
        Me.InEingabe.TabIndex = 83
        Me.InEingabe.TabStop = False
        Me.InEingabe.Text = "InEingabe"
        Me.InEingabe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.InEingabe.UseVisualStyleBackColor = False
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(279, 228)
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
        Me.DezAnzeigeT.Location = New System.Drawing.Point(6, 228)
        Me.DezAnzeigeT.Name = "DezAnzeigeT"
        Me.DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DezAnzeigeT.Size = New System.Drawing.Size(305, 16)
        Me.DezAnzeigeT.TabIndex = 46
        Me.DezAnzeigeT.Text = "D1"
        Me.DezAnzeigeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LT
        '
        Me.LT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LT.Location = New System.Drawing.Point(6, 79)
        Me.LT.Name = "LT"
        Me.LT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LT.Size = New System.Drawing.Size(311, 21)
        Me.LT.TabIndex = 54
        Me.LT.Text = "LT"
        Me.LT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel472
        '
        Me.Panel472.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel472.Controls.Add(Me.E_W_472_1)
        Me.Panel472.Controls.Add(Me.E_W_472_2)
        Me.Panel472.Location = New System.Drawing.Point(5, 106)
        Me.Panel472.Name = "Panel472"
        Me.Panel472.Size = New System.Drawing.Size(305, 46)
        Me.Panel472.TabIndex = 81
        '
        'E_W_472_1
        '
        Me.E_W_472_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_W_472_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_W_472_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.E_W_472_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_W_472_1.FlatAppearance.BorderSize = 0
        Me.E_W_472_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_W_472_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_W_472_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.E_W_472_1.Location = New System.Drawing.Point(1, 0)
        Me.E_W_472_1.Margin = New System.Windows.Forms.Padding(1)
        Me.E_W_472_1.Name = "E_W_472_1"
        Me.E_W_472_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_W_472_1.Size = New System.Drawing.Size(304, 17)
        Me.E_W_472_1.TabIndex = 67
        Me.E_W_472_1.Text = "W_472_1"
        Me.E_W_472_1.UseVisualStyleBackColor = False
        '
        'E_W_472_2
        '
        Me.E_W_472_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_W_472_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_W_472_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.E_W_472_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_W_472_2.FlatAppearance.BorderSize = 0
        Me.E_W_472_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_W_472_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_W_472_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.E_W_472_2.Location = New System.Drawing.Point(1, 22)
        Me.E_W_472_2.Margin = New System.Windows.Forms.Padding(1)
        Me.E_W_472_2.Name = "E_W_472_2"
        Me.E_W_472_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_W_472_2.Size = New System.Drawing.Size(304, 17)
        Me.E_W_472_2.TabIndex = 68
        Me.E_W_472_2.Text = "W_472_2"
        Me.E_W_472_2.UseVisualStyleBackColor = False
        '
        'Panel471
        '
        Me.Panel471.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel471.Controls.Add(Me.E_W_471_1)
        Me.Panel471.Controls.Add(Me.E_W_471_2)
        Me.Panel471.Controls.Add(Me.E_W_471_3)
        Me.Panel471.Controls.Add(Me.E_W_471_4)
        Me.Panel471.Location = New System.Drawing.Point(6, 106)
        Me.Panel471.Name = "Panel471"
        Me.Panel471.Size = New System.Drawing.Size(306, 86)
        Me.Panel471.TabIndex = 82
        '
        'E_W_471_1
        '
        Me.E_W_471_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_W_471_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_W_471_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.E_W_471_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_W_471_1.FlatAppearance.BorderSize = 0
        Me.E_W_471_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_W_471_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_W_471_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.E_W_471_1.Location = New System.Drawing.Point(0, 0)
        Me.E_W_471_1.Margin = New System.Windows.Forms.Padding(1)
        Me.E_W_471_1.Name = "E_W_471_1"
        Me.E_W_471_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_W_471_1.Size = New System.Drawing.Size(304, 17)
        Me.E_W_471_1.TabIndex = 65
        Me.E_W_471_1.Text = "W_471_1"
        Me.E_W_471_1.UseVisualStyleBackColor = False
        '
        'E_W_471_2
        '
        Me.E_W_471_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_W_471_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_W_471_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.E_W_471_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_W_471_2.FlatAppearance.BorderSize = 0
        Me.E_W_471_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_W_471_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_W_471_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.E_W_471_2.Location = New System.Drawing.Point(0, 22)
        Me.E_W_471_2.Margin = New System.Windows.Forms.Padding(1)
        Me.E_W_471_2.Name = "E_W_471_2"
        Me.E_W_471_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_W_471_2.Size = New System.Drawing.Size(304, 17)
        Me.E_W_471_2.TabIndex = 66
        Me.E_W_471_2.Text = "W_471_2"
        Me.E_W_471_2.UseVisualStyleBackColor = False
        '
        'E_W_471_3
        '
        Me.E_W_471_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_W_471_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_W_471_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.E_W_471_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_W_471_3.FlatAppearance.BorderSize = 0
        Me.E_W_471_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_W_471_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_W_471_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.E_W_471_3.Location = New System.Drawing.Point(0, 44)
        Me.E_W_471_3.Margin = New System.Windows.Forms.Padding(1)
        Me.E_W_471_3.Name = "E_W_471_3"
        Me.E_W_471_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_W_471_3.Size = New System.Drawing.Size(304, 17)
        Me.E_W_471_3.TabIndex = 67
        Me.E_W_471_3.Text = "W_471_3"
        Me.E_W_471_3.UseVisualStyleBackColor = False
        '
        'E_W_471_4
        '
        Me.E_W_471_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_W_471_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_W_471_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.E_W_471_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_W_471_4.FlatAppearance.BorderSize = 0
        Me.E_W_471_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_W_471_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_W_471_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.E_W_471_4.Location = New System.Drawing.Point(0, 66)
        Me.E_W_471_4.Margin = New System.Windows.Forms.Padding(1)
        Me.E_W_471_4.Name = "E_W_471_4"
        Me.E_W_471_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.E_W_471_4.Size = New System.Drawing.Size(304, 17)
        Me.E_W_471_4.TabIndex = 68
        Me.E_W_471_4.Text = "W_471_4"
        Me.E_W_471_4.UseVisualStyleBackColor = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Location = New System.Drawing.Point(1, 421)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(620, 42)
        Me.mnuTS.TabIndex = 82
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
        Me.Panel4.Location = New System.Drawing.Point(1, 418)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(620, 3)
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
        'Einstich3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(622, 464)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Einstich3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Einstich3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.E_F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_d2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_n, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_m, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.E_d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOp.ResumeLayout(False)
        Me.PanelOp.PerformLayout()
        CType(Me.InfoBild2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.De, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel472.ResumeLayout(False)
        Me.Panel471.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As SplitContainer
    Public WithEvents Ha As CheckBox
    Public WithEvents Ma As CheckBox
    Public WithEvents Wahl As ToolStrip
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Public WithEvents InfoBild As PictureBox
    Friend WithEvents PanelOp As Panel
    Friend WithEvents De As NumericUpDown
    Public WithEvents DezAnzeigeT As Label
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents E_F2 As NumericUpDown
    Public WithEvents Label52 As Label
    Friend WithEvents E_F1 As NumericUpDown
    Public WithEvents Label53 As Label
    Friend WithEvents E_W_471_4 As RadioButton
    Friend WithEvents E_W_472_2 As RadioButton
    Friend WithEvents E_W_471_3 As RadioButton
    Friend WithEvents E_W_471_2 As RadioButton
    Friend WithEvents E_W_472_1 As RadioButton
    Friend WithEvents E_W_471_1 As RadioButton
    Public WithEvents LT As Label
    Friend WithEvents E_n As NumericUpDown
    Public WithEvents Messen_0 As Button
    Public WithEvents Messen_3 As Button
    Friend WithEvents E_d1 As NumericUpDown
    Friend WithEvents E_m As NumericUpDown
    Public WithEvents Messen_1 As Button
    Public WithEvents Messen_2 As Button
    Friend WithEvents E_d2 As NumericUpDown
    Public WithEvents Text_0 As Label
    Public WithEvents Text_3 As Label
    Public WithEvents Text_2 As Label
    Public WithEvents Text_1 As Label
    Friend WithEvents TT As ToolTip
    Friend WithEvents Panel471 As Panel
    Friend WithEvents Panel472 As Panel
    Public WithEvents InEingabe As Button
    Friend WithEvents InfoText As TextBox
    Friend WithEvents L As ComboBox
    Public WithEvents InfoBild2 As PictureBox
    Public WithEvents Messen_5 As Button
    Public WithEvents Messen_4 As Button
    Friend WithEvents Panel4 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
