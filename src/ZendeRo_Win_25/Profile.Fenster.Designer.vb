Namespace ZendeRo_Win_25
Partial Class Profile
	Inherits System.Windows.Forms.Form

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Profile))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.L = New System.Windows.Forms.TreeView()
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_B = New System.Windows.Forms.Panel()
        Me.Eingabe_0 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_0 = New System.Windows.Forms.Button()
        Me.Text_0 = New System.Windows.Forms.Label()
        Me.Panel_Da = New System.Windows.Forms.Panel()
        Me.Eingabe_3 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_3 = New System.Windows.Forms.Button()
        Me.Text_3 = New System.Windows.Forms.Label()
        Me.Panel_L1 = New System.Windows.Forms.Panel()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.Text_6 = New System.Windows.Forms.Label()
        Me.Panel_H = New System.Windows.Forms.Panel()
        Me.Eingabe_1 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_1 = New System.Windows.Forms.Button()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.Panel_t = New System.Windows.Forms.Panel()
        Me.Eingabe_4 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_4 = New System.Windows.Forms.Button()
        Me.Text_4 = New System.Windows.Forms.Label()
        Me.Panel_Lg = New System.Windows.Forms.Panel()
        Me.Eingabe_2 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_2 = New System.Windows.Forms.Button()
        Me.Text_2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.iSch = New System.Windows.Forms.CheckBox()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK3 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK4 = New System.Windows.Forms.ToolStripButton()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Panel_B.SuspendLayout()
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Da.SuspendLayout()
        CType(Me.Eingabe_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_L1.SuspendLayout()
        Me.Panel_H.SuspendLayout()
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_t.SuspendLayout()
        CType(Me.Eingabe_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Lg.SuspendLayout()
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        resources.ApplyResources(Me.SC1, "SC1")
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        resources.ApplyResources(Me.SC1.Panel1, "SC1.Panel1")
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.BrowserMGT)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.Panel_B)
        Me.SC1.Panel1.Controls.Add(Me.Panel_Da)
        Me.SC1.Panel1.Controls.Add(Me.Panel_L1)
        Me.SC1.Panel1.Controls.Add(Me.Panel_H)
        Me.SC1.Panel1.Controls.Add(Me.Panel_t)
        Me.SC1.Panel1.Controls.Add(Me.Panel_Lg)
        Me.SC1.Panel1.Controls.Add(Me.Panel1)
        '
        'SC1.Panel2
        '
        resources.ApplyResources(Me.SC1.Panel2, "SC1.Panel2")
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        '
        'BrowserMGT
        '
        resources.ApplyResources(Me.BrowserMGT, "BrowserMGT")
        Me.BrowserMGT.BackColor = System.Drawing.Color.White
        Me.BrowserMGT.BackgroundImage = My.Resources.Resources.BrowserGrafik
        Me.BrowserMGT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BrowserMGT.FlatAppearance.BorderSize = 0
        Me.BrowserMGT.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BrowserMGT.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Highlight
        Me.BrowserMGT.Name = "BrowserMGT"
        Me.BrowserMGT.UseVisualStyleBackColor = False
        '
        'L
        '
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.L, "L")
        Me.L.HideSelection = False
        Me.L.HotTracking = True
        Me.L.ImageList = Me.ImagelistFürListe
        Me.L.ItemHeight = 64
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Name = "L"
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00_Profil_FL_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01_Profil_FL_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02_Profil_FL_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03_Profil_FL_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04_Profil_4kt_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05_Profil_4kt_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06_Profil_6kt_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "07_Profil_6kt_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "08_Profil_6kt_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "09_Profil_6kt_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "10_Profil_Rd_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "11_Profil_Rd_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "12_Profil_Ro_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "13_Profil_Ro_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "14_Profil_Ro_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "15_Profil_U_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "16_Profil_U_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "17_Profil_U_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(18, "18_Profil_U_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(19, "19_Profil_U_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(20, "20_Profil_L_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(21, "21_Profil_L_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(22, "22_Profil_L_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(23, "23_Profil_L_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(24, "24_Profil_L_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(25, "25_Profil_L_06.gif")
        Me.ImagelistFürListe.Images.SetKeyName(26, "26_Profil_L_07.gif")
        Me.ImagelistFürListe.Images.SetKeyName(27, "27_Profil_L_08.gif")
        Me.ImagelistFürListe.Images.SetKeyName(28, "28_Profil_L_09.gif")
        Me.ImagelistFürListe.Images.SetKeyName(29, "29_Profil_L_10.gif")
        Me.ImagelistFürListe.Images.SetKeyName(30, "30_Profil_HP_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(31, "31_Profil_HP_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(32, "32_Profil_HP_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(33, "33_Profil_HP_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(34, "34_Profil_HP_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(35, "35_Profil_HP_06.gif")
        Me.ImagelistFürListe.Images.SetKeyName(36, "36_Profil_T_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(37, "37_Profil_T_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(38, "38_Profil_T_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(39, "39_Profil_T_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(40, "40_Profil_T_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(41, "41_Profil_T_06.gif")
        Me.ImagelistFürListe.Images.SetKeyName(42, "42_Profil_T_07.gif")
        Me.ImagelistFürListe.Images.SetKeyName(43, "43_Profil_T_08.gif")
        Me.ImagelistFürListe.Images.SetKeyName(44, "44_Profil_T_09.gif")
        Me.ImagelistFürListe.Images.SetKeyName(45, "45_Profil_T_10.gif")
        Me.ImagelistFürListe.Images.SetKeyName(46, "46_Profil_T_11.gif")
        Me.ImagelistFürListe.Images.SetKeyName(47, "47_Profil_I_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(48, "48_Profil_I_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(49, "49_Profil_I_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(50, "50_Profil_I_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(51, "51_Profil_I_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(52, "52_Profil_U_06.gif")
        '
        'Panel_B
        '
        Me.Panel_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_B.Controls.Add(Me.Eingabe_0)
        Me.Panel_B.Controls.Add(Me.Messen_0)
        Me.Panel_B.Controls.Add(Me.Text_0)
        resources.ApplyResources(Me.Panel_B, "Panel_B")
        Me.Panel_B.Name = "Panel_B"
        '
        'Eingabe_0
        '
        resources.ApplyResources(Me.Eingabe_0, "Eingabe_0")
        Me.Eingabe_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_0.DecimalPlaces = 3
        Me.Eingabe_0.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_0.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_0.Name = "Eingabe_0"
        Me.Eingabe_0.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Messen_0
        '
        resources.ApplyResources(Me.Messen_0, "Messen_0")
        Me.Messen_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_0.Name = "Messen_0"
        Me.Messen_0.TabStop = False
        Me.Messen_0.UseVisualStyleBackColor = False
        '
        'Text_0
        '
        Me.Text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Text_0, "Text_0")
        Me.Text_0.Name = "Text_0"
        '
        'Panel_Da
        '
        Me.Panel_Da.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_Da.Controls.Add(Me.Eingabe_3)
        Me.Panel_Da.Controls.Add(Me.Messen_3)
        Me.Panel_Da.Controls.Add(Me.Text_3)
        resources.ApplyResources(Me.Panel_Da, "Panel_Da")
        Me.Panel_Da.Name = "Panel_Da"
        '
        'Eingabe_3
        '
        resources.ApplyResources(Me.Eingabe_3, "Eingabe_3")
        Me.Eingabe_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_3.DecimalPlaces = 3
        Me.Eingabe_3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Eingabe_3.Name = "Eingabe_3"
        Me.Eingabe_3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Messen_3
        '
        resources.ApplyResources(Me.Messen_3, "Messen_3")
        Me.Messen_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_3.Name = "Messen_3"
        Me.Messen_3.TabStop = False
        Me.Messen_3.UseVisualStyleBackColor = False
        '
        'Text_3
        '
        Me.Text_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Text_3, "Text_3")
        Me.Text_3.Name = "Text_3"
        '
        'Panel_L1
        '
        Me.Panel_L1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_L1.Controls.Add(Me.L1)
        Me.Panel_L1.Controls.Add(Me.Text_6)
        resources.ApplyResources(Me.Panel_L1, "Panel_L1")
        Me.Panel_L1.Name = "Panel_L1"
        '
        'L1
        '
        resources.ApplyResources(Me.L1, "L1")
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownWidth = 98
        Me.L1.Name = "L1"
        '
        'Text_6
        '
        Me.Text_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Text_6, "Text_6")
        Me.Text_6.Name = "Text_6"
        '
        'Panel_H
        '
        Me.Panel_H.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_H.Controls.Add(Me.Eingabe_1)
        Me.Panel_H.Controls.Add(Me.Messen_1)
        Me.Panel_H.Controls.Add(Me.Text_1)
        resources.ApplyResources(Me.Panel_H, "Panel_H")
        Me.Panel_H.Name = "Panel_H"
        '
        'Eingabe_1
        '
        resources.ApplyResources(Me.Eingabe_1, "Eingabe_1")
        Me.Eingabe_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_1.DecimalPlaces = 3
        Me.Eingabe_1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_1.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_1.Name = "Eingabe_1"
        Me.Eingabe_1.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Messen_1
        '
        resources.ApplyResources(Me.Messen_1, "Messen_1")
        Me.Messen_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_1.Name = "Messen_1"
        Me.Messen_1.TabStop = False
        Me.Messen_1.UseVisualStyleBackColor = False
        '
        'Text_1
        '
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Text_1, "Text_1")
        Me.Text_1.Name = "Text_1"
        '
        'Panel_t
        '
        Me.Panel_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_t.Controls.Add(Me.Eingabe_4)
        Me.Panel_t.Controls.Add(Me.Messen_4)
        Me.Panel_t.Controls.Add(Me.Text_4)
        resources.ApplyResources(Me.Panel_t, "Panel_t")
        Me.Panel_t.Name = "Panel_t"
        '
        'Eingabe_4
        '
        resources.ApplyResources(Me.Eingabe_4, "Eingabe_4")
        Me.Eingabe_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_4.DecimalPlaces = 3
        Me.Eingabe_4.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_4.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_4.Name = "Eingabe_4"
        Me.Eingabe_4.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Messen_4
        '
        resources.ApplyResources(Me.Messen_4, "Messen_4")
        Me.Messen_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_4.Name = "Messen_4"
        Me.Messen_4.TabStop = False
        Me.Messen_4.UseVisualStyleBackColor = False
        '
        'Text_4
        '
        Me.Text_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Text_4, "Text_4")
        Me.Text_4.Name = "Text_4"
        '
        'Panel_Lg
        '
        Me.Panel_Lg.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_Lg.Controls.Add(Me.Eingabe_2)
        Me.Panel_Lg.Controls.Add(Me.Messen_2)
        Me.Panel_Lg.Controls.Add(Me.Text_2)
        resources.ApplyResources(Me.Panel_Lg, "Panel_Lg")
        Me.Panel_Lg.Name = "Panel_Lg"
        '
        'Eingabe_2
        '
        resources.ApplyResources(Me.Eingabe_2, "Eingabe_2")
        Me.Eingabe_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_2.DecimalPlaces = 3
        Me.Eingabe_2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_2.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_2.Name = "Eingabe_2"
        Me.Eingabe_2.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Messen_2
        '
        resources.ApplyResources(Me.Messen_2, "Messen_2")
        Me.Messen_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_2.Name = "Messen_2"
        Me.Messen_2.TabStop = False
        Me.Messen_2.UseVisualStyleBackColor = False
        '
        'Text_2
        '
        Me.Text_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Text_2, "Text_2")
        Me.Text_2.Name = "Text_2"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.iSch)
        Me.Panel3.Controls.Add(Me.mH)
        Me.Panel3.Controls.Add(Me.mB)
        Me.Panel3.Controls.Add(Me.vZ)
        Me.Panel3.Controls.Add(Me.mM)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'iSch
        '
        resources.ApplyResources(Me.iSch, "iSch")
        Me.iSch.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.iSch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.iSch.FlatAppearance.BorderSize = 0
        Me.iSch.Name = "iSch"
        Me.iSch.TabStop = False
        Me.iSch.UseVisualStyleBackColor = False
        '
        'mH
        '
        resources.ApplyResources(Me.mH, "mH")
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatAppearance.BorderSize = 0
        Me.mH.Name = "mH"
        Me.mH.TabStop = False
        Me.mH.UseVisualStyleBackColor = False
        '
        'mB
        '
        resources.ApplyResources(Me.mB, "mB")
        Me.mB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mB.FlatAppearance.BorderSize = 0
        Me.mB.Name = "mB"
        Me.mB.TabStop = False
        Me.mB.UseVisualStyleBackColor = False
        '
        'vZ
        '
        resources.ApplyResources(Me.vZ, "vZ")
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatAppearance.BorderSize = 0
        Me.vZ.Name = "vZ"
        Me.vZ.TabStop = False
        Me.vZ.UseVisualStyleBackColor = False
        '
        'mM
        '
        resources.ApplyResources(Me.mM, "mM")
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatAppearance.BorderSize = 0
        Me.mM.Name = "mM"
        Me.mM.TabStop = False
        Me.mM.UseVisualStyleBackColor = False
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.L2, "L2")
        Me.L2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.L2.GridColor = System.Drawing.SystemColors.ControlLight
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.RowHeadersVisible = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.InfoBild, "InfoBild")
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.TabStop = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        resources.ApplyResources(Me.mnuTS, "mnuTS")
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuTsOK3, Me.mnuTsOK4, Me.mnuStVideo})
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        resources.ApplyResources(Me.mnuTsAus, "mnuTsAus")
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        resources.ApplyResources(Me.mnuTsHilf, "mnuTsHilf")
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        resources.ApplyResources(Me.mnuTsMin, "mnuTsMin")
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        resources.ApplyResources(Me.mnuTsFix, "mnuTsFix")
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFix.Name = "mnuTsFix"
        '
        'mnuTsErw
        '
        Me.mnuTsErw.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        resources.ApplyResources(Me.mnuTsErw, "mnuTsErw")
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        resources.ApplyResources(Me.mnuTsOK0, "mnuTsOK0")
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = My.Resources.Resources.mnuTsOK1
        resources.ApplyResources(Me.mnuTsOK1, "mnuTsOK1")
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        '
        'mnuTsOk2
        '
        Me.mnuTsOk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTsOk2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOk2.Image = My.Resources.Resources.mnuTsOK2
        resources.ApplyResources(Me.mnuTsOk2, "mnuTsOk2")
        Me.mnuTsOk2.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOk2.Name = "mnuTsOk2"
        '
        'mnuTsOK3
        '
        Me.mnuTsOK3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK3.Image = My.Resources.Resources.mnuTsOK3
        resources.ApplyResources(Me.mnuTsOK3, "mnuTsOK3")
        Me.mnuTsOK3.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsOK3.Name = "mnuTsOK3"
        Me.mnuTsOK3.Tag = "1"
        '
        'mnuTsOK4
        '
        Me.mnuTsOK4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK4.Image = My.Resources.Resources.mnuTsOK4
        resources.ApplyResources(Me.mnuTsOK4, "mnuTsOK4")
        Me.mnuTsOK4.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK4.Name = "mnuTsOK4"
        Me.mnuTsOK4.Tag = "2"
        '
        'mnuStVideo
        '
        Me.mnuStVideo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuStVideo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuStVideo.Image = My.Resources.Resources.mnuStVideo
        resources.ApplyResources(Me.mnuStVideo, "mnuStVideo")
        Me.mnuStVideo.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuStVideo.Name = "mnuStVideo"
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        resources.ApplyResources(Me.StatusPanele, "StatusPanele")
        Me.StatusPanele.Name = "StatusPanele"
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.ESC, "ESC")
        Me.ESC.Name = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Profile
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Profile"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panel_B.ResumeLayout(False)
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Da.ResumeLayout(False)
        CType(Me.Eingabe_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_L1.ResumeLayout(False)
        Me.Panel_H.ResumeLayout(False)
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_t.ResumeLayout(False)
        CType(Me.Eingabe_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Lg.ResumeLayout(False)
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
