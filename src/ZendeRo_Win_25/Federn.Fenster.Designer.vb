Namespace ZendeRo_Win_25
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.WahlA = New System.Windows.Forms.ToolStrip()
        Me.WahlA1 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA2 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA3 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA4 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA5 = New System.Windows.Forms.ToolStripButton()
        Me.WahlA6 = New System.Windows.Forms.ToolStripButton()
        Me.PanelEingabe = New System.Windows.Forms.Panel()
        Me.DF = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.D_d = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.D_Dm = New System.Windows.Forms.NumericUpDown()
        Me.D_md = New System.Windows.Forms.Button()
        Me.D_L = New System.Windows.Forms.Label()
        Me.D_Lg = New System.Windows.Forms.NumericUpDown()
        Me.D_mL = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.D_n = New System.Windows.Forms.NumericUpDown()
        Me.ZF = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Z_d = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Z_Dm = New System.Windows.Forms.NumericUpDown()
        Me.Z_md = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Z_Lg = New System.Windows.Forms.NumericUpDown()
        Me.Z_mL = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Z_n = New System.Windows.Forms.NumericUpDown()
        Me.Z_G0 = New System.Windows.Forms.RadioButton()
        Me.Z_G90 = New System.Windows.Forms.RadioButton()
        Me.Z_G180 = New System.Windows.Forms.RadioButton()
        Me.Z_G270 = New System.Windows.Forms.RadioButton()
        Me.IB = New System.Windows.Forms.PictureBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.iSch = New System.Windows.Forms.CheckBox()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.PanelFilter = New System.Windows.Forms.Panel()
        Me.FilterEin = New System.Windows.Forms.CheckBox()
        Me.SuchEingabe = New System.Windows.Forms.TextBox()
        Me.NurGanzeSpalte = New System.Windows.Forms.CheckBox()
        Me.AnzahlFedern = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.TimerEingabe = New System.Windows.Forms.Timer(Me.components)
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.D_Dm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_n, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Z_Dm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Z_Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Z_n, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WahlA.SuspendLayout()
        Me.PanelEingabe.SuspendLayout()
        Me.DF.SuspendLayout()
        Me.ZF.SuspendLayout()
        Me.PanelFilter.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.StatusPanele.SuspendLayout()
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
        Me.SC1.Panel1.Controls.Add(Me.PanelEingabe)
        Me.SC1.Panel1.Controls.Add(Me.WahlA)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L1)
        Me.SC1.Panel2.Controls.Add(Me.PanelFilter)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(582, 474)
        Me.SC1.SplitterDistance = 300
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 0
        '
        'WahlA
        '
        Me.WahlA.AutoSize = False
        Me.WahlA.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.WahlA.Dock = System.Windows.Forms.DockStyle.Top
        Me.WahlA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlA.ImageScalingSize = New System.Drawing.Size(60, 50)
        Me.WahlA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlA1, Me.WahlA2, Me.WahlA3, Me.WahlA4, Me.WahlA5, Me.WahlA6})
        Me.WahlA.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlA.Location = New System.Drawing.Point(0, 0)
        Me.WahlA.Name = "WahlA"
        Me.WahlA.Padding = New System.Windows.Forms.Padding(0)
        Me.WahlA.Size = New System.Drawing.Size(300, 140)
        Me.WahlA.TabIndex = 0
        '
        'WahlA1
        '
        Me.WahlA1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlA1.AutoSize = False
        Me.WahlA1.DoubleClickEnabled = True
        Me.WahlA1.Image = My.Resources.Resources.Feder01
        Me.WahlA1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA1.Margin = New System.Windows.Forms.Padding(3)
        Me.WahlA1.Name = "WahlA1"
        Me.WahlA1.Size = New System.Drawing.Size(90, 64)
        Me.WahlA1.Tag = "1"
        '
        'WahlA2
        '
        Me.WahlA2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlA2.AutoSize = False
        Me.WahlA2.DoubleClickEnabled = True
        Me.WahlA2.Image = My.Resources.Resources.Feder02
        Me.WahlA2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA2.Margin = New System.Windows.Forms.Padding(3)
        Me.WahlA2.Name = "WahlA2"
        Me.WahlA2.Size = New System.Drawing.Size(90, 64)
        Me.WahlA2.Tag = "2"
        '
        'WahlA3
        '
        Me.WahlA3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlA3.AutoSize = False
        Me.WahlA3.DoubleClickEnabled = True
        Me.WahlA3.Image = My.Resources.Resources.Feder03
        Me.WahlA3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA3.Margin = New System.Windows.Forms.Padding(3)
        Me.WahlA3.Name = "WahlA3"
        Me.WahlA3.Size = New System.Drawing.Size(90, 64)
        Me.WahlA3.Tag = "3"
        '
        'WahlA4
        '
        Me.WahlA4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlA4.AutoSize = False
        Me.WahlA4.DoubleClickEnabled = True
        Me.WahlA4.Image = My.Resources.Resources.Feder04
        Me.WahlA4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA4.Margin = New System.Windows.Forms.Padding(3)
        Me.WahlA4.Name = "WahlA4"
        Me.WahlA4.Size = New System.Drawing.Size(90, 64)
        Me.WahlA4.Tag = "4"
        '
        'WahlA5
        '
        Me.WahlA5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlA5.AutoSize = False
        Me.WahlA5.DoubleClickEnabled = True
        Me.WahlA5.Image = My.Resources.Resources.Feder05
        Me.WahlA5.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA5.Margin = New System.Windows.Forms.Padding(3)
        Me.WahlA5.Name = "WahlA5"
        Me.WahlA5.Size = New System.Drawing.Size(90, 64)
        Me.WahlA5.Tag = "5"
        '
        'WahlA6
        '
        Me.WahlA6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlA6.AutoSize = False
        Me.WahlA6.DoubleClickEnabled = True
        Me.WahlA6.Image = My.Resources.Resources.Feder06
        Me.WahlA6.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlA6.Margin = New System.Windows.Forms.Padding(3)
        Me.WahlA6.Name = "WahlA6"
        Me.WahlA6.Size = New System.Drawing.Size(90, 64)
        Me.WahlA6.Tag = "6"
        '
        'PanelEingabe
        '
        Me.PanelEingabe.Controls.Add(Me.DF)
        Me.PanelEingabe.Controls.Add(Me.ZF)
        Me.PanelEingabe.Controls.Add(Me.vZ)
        Me.PanelEingabe.Controls.Add(Me.mM)
        Me.PanelEingabe.Controls.Add(Me.mB)
        Me.PanelEingabe.Controls.Add(Me.mH)
        Me.PanelEingabe.Controls.Add(Me.iSch)
        Me.PanelEingabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEingabe.Location = New System.Drawing.Point(0, 140)
        Me.PanelEingabe.Name = "PanelEingabe"
        Me.PanelEingabe.Size = New System.Drawing.Size(300, 334)
        Me.PanelEingabe.TabIndex = 1
        '
        'DF
        '
        Me.DF.Controls.Add(Me.D_d)
        Me.DF.Controls.Add(Me.D_Dm)
        Me.DF.Controls.Add(Me.D_md)
        Me.DF.Controls.Add(Me.D_Lg)
        Me.DF.Controls.Add(Me.D_mL)
        Me.DF.Controls.Add(Me.D_n)
        Me.DF.Controls.Add(Me.Label1)
        Me.DF.Controls.Add(Me.Label3)
        Me.DF.Controls.Add(Me.D_L)
        Me.DF.Controls.Add(Me.Label5)
        Me.DF.Location = New System.Drawing.Point(0, 0)
        Me.DF.Name = "DF"
        Me.DF.Size = New System.Drawing.Size(300, 208)
        Me.DF.TabIndex = 0
        '
        'ZF
        '
        Me.ZF.Controls.Add(Me.Z_d)
        Me.ZF.Controls.Add(Me.Z_Dm)
        Me.ZF.Controls.Add(Me.Z_md)
        Me.ZF.Controls.Add(Me.Z_Lg)
        Me.ZF.Controls.Add(Me.Z_mL)
        Me.ZF.Controls.Add(Me.Z_n)
        Me.ZF.Controls.Add(Me.Z_G0)
        Me.ZF.Controls.Add(Me.Z_G90)
        Me.ZF.Controls.Add(Me.Z_G180)
        Me.ZF.Controls.Add(Me.Z_G270)
        Me.ZF.Controls.Add(Me.IB)
        Me.ZF.Controls.Add(Me.Label2)
        Me.ZF.Controls.Add(Me.Label4)
        Me.ZF.Controls.Add(Me.Label6)
        Me.ZF.Controls.Add(Me.Label7)
        Me.ZF.Location = New System.Drawing.Point(0, 0)
        Me.ZF.Name = "ZF"
        Me.ZF.Size = New System.Drawing.Size(300, 208)
        Me.ZF.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(256, 24)
        Me.Label1.Text = "d"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'D_d
        '
        Me.D_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_d.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_d.Location = New System.Drawing.Point(130, 10)
        Me.D_d.MaxDropDownItems = 20
        Me.D_d.Name = "D_d"
        Me.D_d.Size = New System.Drawing.Size(136, 24)
        Me.D_d.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(256, 18)
        Me.Label3.Text = "Dm"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'D_Dm
        '
        Me.D_Dm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.D_Dm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_Dm.DecimalPlaces = 3
        Me.D_Dm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_Dm.Location = New System.Drawing.Point(130, 40)
        Me.D_Dm.Margin = New System.Windows.Forms.Padding(0)
        Me.D_Dm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.D_Dm.Name = "D_Dm"
        Me.D_Dm.Size = New System.Drawing.Size(130, 18)
        Me.D_Dm.TabIndex = 2
        Me.D_Dm.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'D_md
        '
        Me.D_md.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_md.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D_md.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_md.Location = New System.Drawing.Point(272, 40)
        Me.D_md.Margin = New System.Windows.Forms.Padding(0)
        Me.D_md.Name = "D_md"
        Me.D_md.Size = New System.Drawing.Size(18, 18)
        Me.D_md.TabStop = False
        Me.D_md.Text = "M"
        Me.D_md.UseVisualStyleBackColor = False
        '
        'D_L
        '
        Me.D_L.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D_L.Location = New System.Drawing.Point(10, 66)
        Me.D_L.Name = "D_L"
        Me.D_L.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D_L.Size = New System.Drawing.Size(256, 18)
        Me.D_L.Text = "L"
        Me.D_L.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'D_Lg
        '
        Me.D_Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.D_Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_Lg.DecimalPlaces = 3
        Me.D_Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_Lg.Location = New System.Drawing.Point(130, 66)
        Me.D_Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.D_Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.D_Lg.Name = "D_Lg"
        Me.D_Lg.Size = New System.Drawing.Size(130, 18)
        Me.D_Lg.TabIndex = 3
        Me.D_Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'D_mL
        '
        Me.D_mL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_mL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D_mL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_mL.Location = New System.Drawing.Point(272, 66)
        Me.D_mL.Margin = New System.Windows.Forms.Padding(0)
        Me.D_mL.Name = "D_mL"
        Me.D_mL.Size = New System.Drawing.Size(18, 18)
        Me.D_mL.TabStop = False
        Me.D_mL.Text = "M"
        Me.D_mL.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(10, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(256, 18)
        Me.Label5.Text = "n"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'D_n
        '
        Me.D_n.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.D_n.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_n.DecimalPlaces = 0
        Me.D_n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_n.Location = New System.Drawing.Point(130, 92)
        Me.D_n.Margin = New System.Windows.Forms.Padding(0)
        Me.D_n.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.D_n.Name = "D_n"
        Me.D_n.Size = New System.Drawing.Size(130, 18)
        Me.D_n.TabIndex = 4
        Me.D_n.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(256, 24)
        Me.Label2.Text = "d"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_d
        '
        Me.Z_d.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_d.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Z_d.Location = New System.Drawing.Point(130, 10)
        Me.Z_d.MaxDropDownItems = 20
        Me.Z_d.Name = "Z_d"
        Me.Z_d.Size = New System.Drawing.Size(136, 24)
        Me.Z_d.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(10, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(256, 18)
        Me.Label4.Text = "Dm"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Dm
        '
        Me.Z_Dm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Z_Dm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_Dm.DecimalPlaces = 3
        Me.Z_Dm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Z_Dm.Location = New System.Drawing.Point(130, 40)
        Me.Z_Dm.Margin = New System.Windows.Forms.Padding(0)
        Me.Z_Dm.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Z_Dm.Name = "Z_Dm"
        Me.Z_Dm.Size = New System.Drawing.Size(130, 18)
        Me.Z_Dm.TabIndex = 2
        Me.Z_Dm.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Z_md
        '
        Me.Z_md.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_md.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Z_md.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Z_md.Location = New System.Drawing.Point(272, 40)
        Me.Z_md.Margin = New System.Windows.Forms.Padding(0)
        Me.Z_md.Name = "Z_md"
        Me.Z_md.Size = New System.Drawing.Size(18, 18)
        Me.Z_md.TabStop = False
        Me.Z_md.Text = "M"
        Me.Z_md.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(10, 66)
        Me.Label6.Name = "Label6"
        Me.Label6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label6.Size = New System.Drawing.Size(256, 18)
        Me.Label6.Text = "L"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_Lg
        '
        Me.Z_Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Z_Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_Lg.DecimalPlaces = 3
        Me.Z_Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Z_Lg.Location = New System.Drawing.Point(130, 66)
        Me.Z_Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.Z_Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Z_Lg.Name = "Z_Lg"
        Me.Z_Lg.Size = New System.Drawing.Size(130, 18)
        Me.Z_Lg.TabIndex = 3
        Me.Z_Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Z_mL
        '
        Me.Z_mL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_mL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Z_mL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Z_mL.Location = New System.Drawing.Point(272, 66)
        Me.Z_mL.Margin = New System.Windows.Forms.Padding(0)
        Me.Z_mL.Name = "Z_mL"
        Me.Z_mL.Size = New System.Drawing.Size(18, 18)
        Me.Z_mL.TabStop = False
        Me.Z_mL.Text = "M"
        Me.Z_mL.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(10, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(256, 18)
        Me.Label7.Text = "n"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Z_n
        '
        Me.Z_n.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Z_n.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_n.DecimalPlaces = 1
        Me.Z_n.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Z_n.Location = New System.Drawing.Point(130, 92)
        Me.Z_n.Margin = New System.Windows.Forms.Padding(0)
        Me.Z_n.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Z_n.Name = "Z_n"
        Me.Z_n.Size = New System.Drawing.Size(130, 18)
        Me.Z_n.TabIndex = 4
        Me.Z_n.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'Z_G0
        '
        Me.Z_G0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Z_G0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_G0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Z_G0.Location = New System.Drawing.Point(10, 122)
        Me.Z_G0.Name = "Z_G0"
        Me.Z_G0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Z_G0.Size = New System.Drawing.Size(110, 17)
        Me.Z_G0.TabStop = False
        Me.Z_G0.Text = "0°"
        Me.Z_G0.UseVisualStyleBackColor = False
        '
        'Z_G90
        '
        Me.Z_G90.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Z_G90.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_G90.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Z_G90.Location = New System.Drawing.Point(10, 144)
        Me.Z_G90.Name = "Z_G90"
        Me.Z_G90.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Z_G90.Size = New System.Drawing.Size(110, 17)
        Me.Z_G90.TabStop = False
        Me.Z_G90.Text = "90°"
        Me.Z_G90.UseVisualStyleBackColor = False
        '
        'Z_G180
        '
        Me.Z_G180.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Z_G180.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_G180.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Z_G180.Location = New System.Drawing.Point(10, 166)
        Me.Z_G180.Name = "Z_G180"
        Me.Z_G180.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Z_G180.Size = New System.Drawing.Size(110, 17)
        Me.Z_G180.TabStop = False
        Me.Z_G180.Text = "180°"
        Me.Z_G180.UseVisualStyleBackColor = False
        '
        'Z_G270
        '
        Me.Z_G270.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Z_G270.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_G270.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Z_G270.Location = New System.Drawing.Point(10, 188)
        Me.Z_G270.Name = "Z_G270"
        Me.Z_G270.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Z_G270.Size = New System.Drawing.Size(110, 17)
        Me.Z_G270.TabStop = False
        Me.Z_G270.Text = "270°"
        Me.Z_G270.UseVisualStyleBackColor = False
        '
        'IB
        '
        Me.IB.BackColor = System.Drawing.Color.White
        Me.IB.Location = New System.Drawing.Point(130, 122)
        Me.IB.Name = "IB"
        Me.IB.Size = New System.Drawing.Size(136, 83)
        Me.IB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.IB.TabStop = False
        '
        'vZ
        '
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.Location = New System.Drawing.Point(10, 210)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.Size = New System.Drawing.Size(280, 17)
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'mM
        '
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.Location = New System.Drawing.Point(10, 228)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.Size = New System.Drawing.Size(280, 17)
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'mB
        '
        Me.mB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mB.Location = New System.Drawing.Point(10, 246)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.Size = New System.Drawing.Size(280, 17)
        Me.mB.TabStop = False
        Me.mB.Text = "mB"
        Me.mB.UseVisualStyleBackColor = False
        '
        'mH
        '
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(10, 264)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.Size = New System.Drawing.Size(280, 17)
        Me.mH.TabStop = False
        Me.mH.Text = "mH"
        Me.mH.UseVisualStyleBackColor = False
        '
        'iSch
        '
        Me.iSch.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.iSch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iSch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.iSch.Location = New System.Drawing.Point(10, 282)
        Me.iSch.Name = "iSch"
        Me.iSch.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.iSch.Size = New System.Drawing.Size(280, 17)
        Me.iSch.TabStop = False
        Me.iSch.Text = "iSch"
        Me.iSch.UseVisualStyleBackColor = False
        '
        'L1
        '
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.AllowUserToResizeRows = False
        Me.L1.BackgroundColor = System.Drawing.Color.White
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.Location = New System.Drawing.Point(0, 150)
        Me.L1.MultiSelect = False
        Me.L1.Name = "L1"
        Me.L1.ReadOnly = True
        Me.L1.RowHeadersVisible = False
        Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L1.Size = New System.Drawing.Size(279, 276)
        Me.L1.TabIndex = 2
        '
        'PanelFilter
        '
        Me.PanelFilter.Controls.Add(Me.AnzahlFedern)
        Me.PanelFilter.Controls.Add(Me.NurGanzeSpalte)
        Me.PanelFilter.Controls.Add(Me.SuchEingabe)
        Me.PanelFilter.Controls.Add(Me.FilterEin)
        Me.PanelFilter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFilter.Location = New System.Drawing.Point(0, 426)
        Me.PanelFilter.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelFilter.Name = "PanelFilter"
        Me.PanelFilter.Size = New System.Drawing.Size(279, 48)
        Me.PanelFilter.TabIndex = 1
        '
        'FilterEin
        '
        Me.FilterEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FilterEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FilterEin.Location = New System.Drawing.Point(2, 6)
        Me.FilterEin.Name = "FilterEin"
        Me.FilterEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FilterEin.Size = New System.Drawing.Size(100, 17)
        Me.FilterEin.TabStop = False
        Me.FilterEin.Text = "FilterEin"
        Me.FilterEin.UseVisualStyleBackColor = False
        '
        'SuchEingabe
        '
        Me.SuchEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuchEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuchEingabe.Location = New System.Drawing.Point(106, 6)
        Me.SuchEingabe.Name = "SuchEingabe"
        Me.SuchEingabe.Size = New System.Drawing.Size(170, 17)
        Me.SuchEingabe.TabIndex = 0
        '
        'NurGanzeSpalte
        '
        Me.NurGanzeSpalte.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NurGanzeSpalte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NurGanzeSpalte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NurGanzeSpalte.Location = New System.Drawing.Point(2, 27)
        Me.NurGanzeSpalte.Name = "NurGanzeSpalte"
        Me.NurGanzeSpalte.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NurGanzeSpalte.Size = New System.Drawing.Size(220, 17)
        Me.NurGanzeSpalte.TabStop = False
        Me.NurGanzeSpalte.Text = "NurGanzeSpalte"
        Me.NurGanzeSpalte.UseVisualStyleBackColor = False
        '
        'AnzahlFedern
        '
        Me.AnzahlFedern.BackColor = System.Drawing.Color.Transparent
        Me.AnzahlFedern.Location = New System.Drawing.Point(226, 27)
        Me.AnzahlFedern.Name = "AnzahlFedern"
        Me.AnzahlFedern.Size = New System.Drawing.Size(50, 15)
        Me.AnzahlFedern.Text = "?"
        Me.AnzahlFedern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(279, 150)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuTsFix, Me.mnuTsErw})
        Me.mnuTS.Location = New System.Drawing.Point(1, 478)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(582, 42)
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
        'mnuTsOk2
        '
        Me.mnuTsOk2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOk2.Image = My.Resources.Resources.mnuTsOK2
        Me.mnuTsOk2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOk2.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOk2.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOk2.Name = "mnuTsOk2"
        Me.mnuTsOk2.Size = New System.Drawing.Size(36, 38)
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
        'TimerEingabe
        '
        Me.TimerEingabe.Interval = 1000
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(1, 475)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(582, 3)
        Me.StatusPanele.TabIndex = 82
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
        'Federn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(584, 521)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Federn"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Federn"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.D_Dm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_Lg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_n, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Z_Dm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Z_Lg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Z_n, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WahlA.ResumeLayout(False)
        Me.WahlA.PerformLayout()
        Me.PanelEingabe.ResumeLayout(False)
        Me.PanelEingabe.PerformLayout()
        Me.DF.ResumeLayout(False)
        Me.DF.PerformLayout()
        Me.ZF.ResumeLayout(False)
        Me.ZF.PerformLayout()
        Me.PanelFilter.ResumeLayout(False)
        Me.PanelFilter.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.StatusPanele.ResumeLayout(False)
        Me.StatusPanele.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
