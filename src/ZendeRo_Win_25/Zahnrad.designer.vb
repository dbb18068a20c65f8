Namespace ZendeRo_Win_25
Partial Class Zahnrad
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zahnrad))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.L = New System.Windows.Forms.TreeView()
        Me.ModulEingabe = New System.Windows.Forms.Panel()
        Me.Modul_L_W = New System.Windows.Forms.NumericUpDown()
        Me.Modul_L = New System.Windows.Forms.ComboBox()
        Me.Modul_T = New System.Windows.Forms.Label()
        Me.ZähnezahlEingabe = New System.Windows.Forms.Panel()
        Me.Z_E = New System.Windows.Forms.NumericUpDown()
        Me.Z_T = New System.Windows.Forms.Label()
        Me.KopfspielEingabe = New System.Windows.Forms.Panel()
        Me.c_M = New System.Windows.Forms.Button()
        Me.c_E = New System.Windows.Forms.NumericUpDown()
        Me.c_T = New System.Windows.Forms.Label()
        Me.ZahnradAußenEingabe = New System.Windows.Forms.Panel()
        Me.ZA_Bo_E = New System.Windows.Forms.NumericUpDown()
        Me.ZA_Bo_M = New System.Windows.Forms.Button()
        Me.ZA_Bo_T = New System.Windows.Forms.Label()
        Me.ZA_B_E = New System.Windows.Forms.NumericUpDown()
        Me.ZA_B_M = New System.Windows.Forms.Button()
        Me.ZA_B_T = New System.Windows.Forms.Label()
        Me.ZahnradAußenEingabeN = New System.Windows.Forms.Panel()
        Me.ZA_ND1_M = New System.Windows.Forms.Button()
        Me.ZA_ND1_E = New System.Windows.Forms.NumericUpDown()
        Me.ZA_NL1_E = New System.Windows.Forms.NumericUpDown()
        Me.ZA_NL1_M = New System.Windows.Forms.Button()
        Me.ZA_NL1_T = New System.Windows.Forms.Label()
        Me.ZA_ND1_T = New System.Windows.Forms.Label()
        Me.ZahnradAußenEingabeNN = New System.Windows.Forms.Panel()
        Me.ZA_ND2_E = New System.Windows.Forms.NumericUpDown()
        Me.ZA_NL2_M = New System.Windows.Forms.Button()
        Me.ZA_NL2_E = New System.Windows.Forms.NumericUpDown()
        Me.ZA_ND2_M = New System.Windows.Forms.Button()
        Me.ZA_NL2_T = New System.Windows.Forms.Label()
        Me.ZA_ND2_T = New System.Windows.Forms.Label()
        Me.ZahnradInnenEingabe = New System.Windows.Forms.Panel()
        Me.ZI_AD_E = New System.Windows.Forms.NumericUpDown()
        Me.ZI_AD_M = New System.Windows.Forms.Button()
        Me.ZI_AD_T = New System.Windows.Forms.Label()
        Me.ZI_B_E = New System.Windows.Forms.NumericUpDown()
        Me.ZI_B_M = New System.Windows.Forms.Button()
        Me.ZI_B_T = New System.Windows.Forms.Label()
        Me.ZahnstangeEingabe = New System.Windows.Forms.Panel()
        Me.ZS_BD_M = New System.Windows.Forms.Button()
        Me.ZS_LG_E = New System.Windows.Forms.NumericUpDown()
        Me.ZS_LG_M = New System.Windows.Forms.Button()
        Me.ZS_LG_T = New System.Windows.Forms.Label()
        Me.ZS_BD_E = New System.Windows.Forms.NumericUpDown()
        Me.ZS_BD_T = New System.Windows.Forms.Label()
        Me.AlleWahl = New System.Windows.Forms.Panel()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.InfoBild2 = New System.Windows.Forms.PictureBox()
        Me.InfoText = New System.Windows.Forms.TextBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.KKK = New System.Windows.Forms.NumericUpDown()
        Me.KKK_T = New System.Windows.Forms.Label()
        Me.VR3 = New System.Windows.Forms.RadioButton()
        Me.VR1 = New System.Windows.Forms.RadioButton()
        Me.Pvf = New System.Windows.Forms.NumericUpDown()
        Me.VR2 = New System.Windows.Forms.RadioButton()
        Me.PvF_T = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOkWählen = New System.Windows.Forms.ToolStripButton()
        Me.AnimationStart = New System.Windows.Forms.ToolStripButton()
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.ModulEingabe.SuspendLayout()
        CType(Me.Modul_L_W, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZähnezahlEingabe.SuspendLayout()
        CType(Me.Z_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KopfspielEingabe.SuspendLayout()
        CType(Me.c_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZahnradAußenEingabe.SuspendLayout()
        CType(Me.ZA_Bo_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZA_B_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZahnradAußenEingabeN.SuspendLayout()
        CType(Me.ZA_ND1_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZA_NL1_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZahnradAußenEingabeNN.SuspendLayout()
        CType(Me.ZA_ND2_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZA_NL2_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZahnradInnenEingabe.SuspendLayout()
        CType(Me.ZI_AD_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZI_B_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZahnstangeEingabe.SuspendLayout()
        CType(Me.ZS_LG_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZS_BD_E, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AlleWahl.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.KKK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pvf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "M_00_00_Zahnrad.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "M_00_01_Zahnrad.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "M_00_02_Zahnrad.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "M_00_03_Zahnrad.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "M_00_04_Zahnrad.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "M_01_00_Zahnrad mit Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "M_01_01_Zahnrad mit Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "M_01_02_Zahnrad mit Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "M_01_03_Zahnrad mit Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "M_01_04_Zahnrad mit Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "M_02_00_Zahnrad beidseitiger Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "M_02_01_Zahnrad beidseitiger Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "M_02_02_Zahnrad beidseitiger Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "M_02_03_Zahnrad beidseitiger Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "M_02_04_Zahnrad beidseitiger Nabe.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "M_03_00_Innen Zahnkranz.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "M_03_01_Innen Zahnkranz.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "M_03_02_Innen Zahnkranz.gif")
        Me.ImagelistFürListe.Images.SetKeyName(18, "M_03_03_Innen Zahnkranz.gif")
        Me.ImagelistFürListe.Images.SetKeyName(19, "M_03_04_Innen Zahnkranz.gif")
        Me.ImagelistFürListe.Images.SetKeyName(20, "M_04_00_Zahnstange.gif")
        Me.ImagelistFürListe.Images.SetKeyName(21, "M_04_01_Zahnstange.gif")
        Me.ImagelistFürListe.Images.SetKeyName(22, "M_04_02_Zahnstange.gif")
        Me.ImagelistFürListe.Images.SetKeyName(23, "M_04_03_Zahnstange.gif")
        Me.ImagelistFürListe.Images.SetKeyName(24, "M_04_04_Zahnstange.gif")
        Me.ImagelistFürListe.Images.SetKeyName(25, "M_05_00_Zahnstange rund.gif")
        Me.ImagelistFürListe.Images.SetKeyName(26, "M_05_01_Zahnstange rund.gif")
        Me.ImagelistFürListe.Images.SetKeyName(27, "M_05_02_Zahnstange rund.gif")
        Me.ImagelistFürListe.Images.SetKeyName(28, "M_05_03_Zahnstange rund.gif")
        Me.ImagelistFürListe.Images.SetKeyName(29, "M_05_04_Zahnstange rund.gif")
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.BrowserMGT)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.ModulEingabe)
        Me.SC1.Panel1.Controls.Add(Me.ZähnezahlEingabe)
        Me.SC1.Panel1.Controls.Add(Me.KopfspielEingabe)
        Me.SC1.Panel1.Controls.Add(Me.ZahnradAußenEingabe)
        Me.SC1.Panel1.Controls.Add(Me.ZahnradAußenEingabeN)
        Me.SC1.Panel1.Controls.Add(Me.ZahnradAußenEingabeNN)
        Me.SC1.Panel1.Controls.Add(Me.ZahnradInnenEingabe)
        Me.SC1.Panel1.Controls.Add(Me.ZahnstangeEingabe)
        Me.SC1.Panel1.Controls.Add(Me.AlleWahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild2)
        Me.SC1.Panel2.Controls.Add(Me.InfoText)
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.Panel1)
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
        Me.L.ItemHeight = 42
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Name = "L"
        '
        'ModulEingabe
        '
        Me.ModulEingabe.Controls.Add(Me.Modul_L_W)
        Me.ModulEingabe.Controls.Add(Me.Modul_L)
        Me.ModulEingabe.Controls.Add(Me.Modul_T)
        resources.ApplyResources(Me.ModulEingabe, "ModulEingabe")
        Me.ModulEingabe.Name = "ModulEingabe"
        '
        'Modul_L_W
        '
        resources.ApplyResources(Me.Modul_L_W, "Modul_L_W")
        Me.Modul_L_W.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Modul_L_W.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Modul_L_W.DecimalPlaces = 3
        Me.Modul_L_W.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Modul_L_W.Maximum = New Decimal(New Integer() {99999, 0, 0, 196608})
        Me.Modul_L_W.Minimum = New Decimal(New Integer() {5, 0, 0, 196608})
        Me.Modul_L_W.Name = "Modul_L_W"
        Me.Modul_L_W.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Modul_L
        '
        resources.ApplyResources(Me.Modul_L, "Modul_L")
        Me.Modul_L.BackColor = System.Drawing.SystemColors.Window
        Me.Modul_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Modul_L.DropDownWidth = 25
        Me.Modul_L.Name = "Modul_L"
        '
        'Modul_T
        '
        resources.ApplyResources(Me.Modul_T, "Modul_T")
        Me.Modul_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Modul_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Modul_T.Name = "Modul_T"
        '
        'ZähnezahlEingabe
        '
        Me.ZähnezahlEingabe.Controls.Add(Me.Z_E)
        Me.ZähnezahlEingabe.Controls.Add(Me.Z_T)
        resources.ApplyResources(Me.ZähnezahlEingabe, "ZähnezahlEingabe")
        Me.ZähnezahlEingabe.Name = "ZähnezahlEingabe"
        '
        'Z_E
        '
        resources.ApplyResources(Me.Z_E, "Z_E")
        Me.Z_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Z_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Z_E.Maximum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.Z_E.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.Z_E.Name = "Z_E"
        Me.Z_E.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'Z_T
        '
        resources.ApplyResources(Me.Z_T, "Z_T")
        Me.Z_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Z_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Z_T.Name = "Z_T"
        '
        'KopfspielEingabe
        '
        Me.KopfspielEingabe.Controls.Add(Me.c_M)
        Me.KopfspielEingabe.Controls.Add(Me.c_E)
        Me.KopfspielEingabe.Controls.Add(Me.c_T)
        resources.ApplyResources(Me.KopfspielEingabe, "KopfspielEingabe")
        Me.KopfspielEingabe.Name = "KopfspielEingabe"
        '
        'c_M
        '
        resources.ApplyResources(Me.c_M, "c_M")
        Me.c_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.c_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.c_M.Name = "c_M"
        Me.c_M.TabStop = False
        Me.c_M.UseVisualStyleBackColor = False
        '
        'c_E
        '
        resources.ApplyResources(Me.c_E, "c_E")
        Me.c_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.c_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_E.DecimalPlaces = 3
        Me.c_E.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.c_E.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.c_E.Name = "c_E"
        '
        'c_T
        '
        resources.ApplyResources(Me.c_T, "c_T")
        Me.c_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.c_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.c_T.Name = "c_T"
        '
        'ZahnradAußenEingabe
        '
        Me.ZahnradAußenEingabe.Controls.Add(Me.ZA_Bo_E)
        Me.ZahnradAußenEingabe.Controls.Add(Me.ZA_Bo_M)
        Me.ZahnradAußenEingabe.Controls.Add(Me.ZA_Bo_T)
        Me.ZahnradAußenEingabe.Controls.Add(Me.ZA_B_E)
        Me.ZahnradAußenEingabe.Controls.Add(Me.ZA_B_M)
        Me.ZahnradAußenEingabe.Controls.Add(Me.ZA_B_T)
        resources.ApplyResources(Me.ZahnradAußenEingabe, "ZahnradAußenEingabe")
        Me.ZahnradAußenEingabe.Name = "ZahnradAußenEingabe"
        '
        'ZA_Bo_E
        '
        resources.ApplyResources(Me.ZA_Bo_E, "ZA_Bo_E")
        Me.ZA_Bo_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZA_Bo_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_Bo_E.DecimalPlaces = 3
        Me.ZA_Bo_E.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.ZA_Bo_E.Name = "ZA_Bo_E"
        Me.ZA_Bo_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZA_Bo_M
        '
        resources.ApplyResources(Me.ZA_Bo_M, "ZA_Bo_M")
        Me.ZA_Bo_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_Bo_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_Bo_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZA_Bo_M.Name = "ZA_Bo_M"
        Me.ZA_Bo_M.TabStop = False
        Me.ZA_Bo_M.UseVisualStyleBackColor = False
        '
        'ZA_Bo_T
        '
        resources.ApplyResources(Me.ZA_Bo_T, "ZA_Bo_T")
        Me.ZA_Bo_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_Bo_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZA_Bo_T.Name = "ZA_Bo_T"
        '
        'ZA_B_E
        '
        resources.ApplyResources(Me.ZA_B_E, "ZA_B_E")
        Me.ZA_B_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZA_B_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_B_E.DecimalPlaces = 3
        Me.ZA_B_E.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.ZA_B_E.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ZA_B_E.Name = "ZA_B_E"
        Me.ZA_B_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZA_B_M
        '
        resources.ApplyResources(Me.ZA_B_M, "ZA_B_M")
        Me.ZA_B_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_B_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_B_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZA_B_M.Name = "ZA_B_M"
        Me.ZA_B_M.TabStop = False
        Me.ZA_B_M.UseVisualStyleBackColor = False
        '
        'ZA_B_T
        '
        resources.ApplyResources(Me.ZA_B_T, "ZA_B_T")
        Me.ZA_B_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_B_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZA_B_T.Name = "ZA_B_T"
        '
        'ZahnradAußenEingabeN
        '
        Me.ZahnradAußenEingabeN.Controls.Add(Me.ZA_ND1_M)
        Me.ZahnradAußenEingabeN.Controls.Add(Me.ZA_ND1_E)
        Me.ZahnradAußenEingabeN.Controls.Add(Me.ZA_NL1_E)
        Me.ZahnradAußenEingabeN.Controls.Add(Me.ZA_NL1_M)
        Me.ZahnradAußenEingabeN.Controls.Add(Me.ZA_NL1_T)
        Me.ZahnradAußenEingabeN.Controls.Add(Me.ZA_ND1_T)
        resources.ApplyResources(Me.ZahnradAußenEingabeN, "ZahnradAußenEingabeN")
        Me.ZahnradAußenEingabeN.Name = "ZahnradAußenEingabeN"
        '
        'ZA_ND1_M
        '
        resources.ApplyResources(Me.ZA_ND1_M, "ZA_ND1_M")
        Me.ZA_ND1_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_ND1_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_ND1_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZA_ND1_M.Name = "ZA_ND1_M"
        Me.ZA_ND1_M.TabStop = False
        Me.ZA_ND1_M.UseVisualStyleBackColor = False
        '
        'ZA_ND1_E
        '
        resources.ApplyResources(Me.ZA_ND1_E, "ZA_ND1_E")
        Me.ZA_ND1_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZA_ND1_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_ND1_E.DecimalPlaces = 3
        Me.ZA_ND1_E.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ZA_ND1_E.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ZA_ND1_E.Name = "ZA_ND1_E"
        Me.ZA_ND1_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZA_NL1_E
        '
        resources.ApplyResources(Me.ZA_NL1_E, "ZA_NL1_E")
        Me.ZA_NL1_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZA_NL1_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_NL1_E.DecimalPlaces = 3
        Me.ZA_NL1_E.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ZA_NL1_E.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ZA_NL1_E.Name = "ZA_NL1_E"
        Me.ZA_NL1_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZA_NL1_M
        '
        resources.ApplyResources(Me.ZA_NL1_M, "ZA_NL1_M")
        Me.ZA_NL1_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_NL1_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_NL1_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZA_NL1_M.Name = "ZA_NL1_M"
        Me.ZA_NL1_M.TabStop = False
        Me.ZA_NL1_M.UseVisualStyleBackColor = False
        '
        'ZA_NL1_T
        '
        resources.ApplyResources(Me.ZA_NL1_T, "ZA_NL1_T")
        Me.ZA_NL1_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_NL1_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZA_NL1_T.Name = "ZA_NL1_T"
        '
        'ZA_ND1_T
        '
        resources.ApplyResources(Me.ZA_ND1_T, "ZA_ND1_T")
        Me.ZA_ND1_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_ND1_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZA_ND1_T.Name = "ZA_ND1_T"
        '
        'ZahnradAußenEingabeNN
        '
        Me.ZahnradAußenEingabeNN.Controls.Add(Me.ZA_ND2_E)
        Me.ZahnradAußenEingabeNN.Controls.Add(Me.ZA_NL2_M)
        Me.ZahnradAußenEingabeNN.Controls.Add(Me.ZA_NL2_E)
        Me.ZahnradAußenEingabeNN.Controls.Add(Me.ZA_ND2_M)
        Me.ZahnradAußenEingabeNN.Controls.Add(Me.ZA_NL2_T)
        Me.ZahnradAußenEingabeNN.Controls.Add(Me.ZA_ND2_T)
        resources.ApplyResources(Me.ZahnradAußenEingabeNN, "ZahnradAußenEingabeNN")
        Me.ZahnradAußenEingabeNN.Name = "ZahnradAußenEingabeNN"
        '
        'ZA_ND2_E
        '
        resources.ApplyResources(Me.ZA_ND2_E, "ZA_ND2_E")
        Me.ZA_ND2_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZA_ND2_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_ND2_E.DecimalPlaces = 3
        Me.ZA_ND2_E.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ZA_ND2_E.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ZA_ND2_E.Name = "ZA_ND2_E"
        Me.ZA_ND2_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZA_NL2_M
        '
        resources.ApplyResources(Me.ZA_NL2_M, "ZA_NL2_M")
        Me.ZA_NL2_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_NL2_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_NL2_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZA_NL2_M.Name = "ZA_NL2_M"
        Me.ZA_NL2_M.TabStop = False
        Me.ZA_NL2_M.UseVisualStyleBackColor = False
        '
        'ZA_NL2_E
        '
        resources.ApplyResources(Me.ZA_NL2_E, "ZA_NL2_E")
        Me.ZA_NL2_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZA_NL2_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_NL2_E.DecimalPlaces = 3
        Me.ZA_NL2_E.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ZA_NL2_E.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.ZA_NL2_E.Name = "ZA_NL2_E"
        Me.ZA_NL2_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZA_ND2_M
        '
        resources.ApplyResources(Me.ZA_ND2_M, "ZA_ND2_M")
        Me.ZA_ND2_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_ND2_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZA_ND2_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZA_ND2_M.Name = "ZA_ND2_M"
        Me.ZA_ND2_M.TabStop = False
        Me.ZA_ND2_M.UseVisualStyleBackColor = False
        '
        'ZA_NL2_T
        '
        resources.ApplyResources(Me.ZA_NL2_T, "ZA_NL2_T")
        Me.ZA_NL2_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_NL2_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZA_NL2_T.Name = "ZA_NL2_T"
        '
        'ZA_ND2_T
        '
        resources.ApplyResources(Me.ZA_ND2_T, "ZA_ND2_T")
        Me.ZA_ND2_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZA_ND2_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZA_ND2_T.Name = "ZA_ND2_T"
        '
        'ZahnradInnenEingabe
        '
        Me.ZahnradInnenEingabe.Controls.Add(Me.ZI_AD_E)
        Me.ZahnradInnenEingabe.Controls.Add(Me.ZI_AD_M)
        Me.ZahnradInnenEingabe.Controls.Add(Me.ZI_AD_T)
        Me.ZahnradInnenEingabe.Controls.Add(Me.ZI_B_E)
        Me.ZahnradInnenEingabe.Controls.Add(Me.ZI_B_M)
        Me.ZahnradInnenEingabe.Controls.Add(Me.ZI_B_T)
        resources.ApplyResources(Me.ZahnradInnenEingabe, "ZahnradInnenEingabe")
        Me.ZahnradInnenEingabe.Name = "ZahnradInnenEingabe"
        '
        'ZI_AD_E
        '
        resources.ApplyResources(Me.ZI_AD_E, "ZI_AD_E")
        Me.ZI_AD_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZI_AD_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZI_AD_E.DecimalPlaces = 3
        Me.ZI_AD_E.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.ZI_AD_E.Name = "ZI_AD_E"
        Me.ZI_AD_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZI_AD_M
        '
        resources.ApplyResources(Me.ZI_AD_M, "ZI_AD_M")
        Me.ZI_AD_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZI_AD_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZI_AD_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZI_AD_M.Name = "ZI_AD_M"
        Me.ZI_AD_M.TabStop = False
        Me.ZI_AD_M.UseVisualStyleBackColor = False
        '
        'ZI_AD_T
        '
        Me.ZI_AD_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZI_AD_T.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ZI_AD_T, "ZI_AD_T")
        Me.ZI_AD_T.Name = "ZI_AD_T"
        '
        'ZI_B_E
        '
        resources.ApplyResources(Me.ZI_B_E, "ZI_B_E")
        Me.ZI_B_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZI_B_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZI_B_E.DecimalPlaces = 3
        Me.ZI_B_E.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ZI_B_E.Name = "ZI_B_E"
        Me.ZI_B_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZI_B_M
        '
        resources.ApplyResources(Me.ZI_B_M, "ZI_B_M")
        Me.ZI_B_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZI_B_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZI_B_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZI_B_M.Name = "ZI_B_M"
        Me.ZI_B_M.TabStop = False
        Me.ZI_B_M.UseVisualStyleBackColor = False
        '
        'ZI_B_T
        '
        Me.ZI_B_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZI_B_T.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ZI_B_T, "ZI_B_T")
        Me.ZI_B_T.Name = "ZI_B_T"
        '
        'ZahnstangeEingabe
        '
        Me.ZahnstangeEingabe.Controls.Add(Me.ZS_BD_M)
        Me.ZahnstangeEingabe.Controls.Add(Me.ZS_LG_E)
        Me.ZahnstangeEingabe.Controls.Add(Me.ZS_LG_M)
        Me.ZahnstangeEingabe.Controls.Add(Me.ZS_LG_T)
        Me.ZahnstangeEingabe.Controls.Add(Me.ZS_BD_E)
        Me.ZahnstangeEingabe.Controls.Add(Me.ZS_BD_T)
        resources.ApplyResources(Me.ZahnstangeEingabe, "ZahnstangeEingabe")
        Me.ZahnstangeEingabe.Name = "ZahnstangeEingabe"
        '
        'ZS_BD_M
        '
        resources.ApplyResources(Me.ZS_BD_M, "ZS_BD_M")
        Me.ZS_BD_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZS_BD_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZS_BD_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZS_BD_M.Name = "ZS_BD_M"
        Me.ZS_BD_M.TabStop = False
        Me.ZS_BD_M.UseVisualStyleBackColor = False
        '
        'ZS_LG_E
        '
        resources.ApplyResources(Me.ZS_LG_E, "ZS_LG_E")
        Me.ZS_LG_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZS_LG_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZS_LG_E.DecimalPlaces = 3
        Me.ZS_LG_E.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.ZS_LG_E.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ZS_LG_E.Name = "ZS_LG_E"
        Me.ZS_LG_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZS_LG_M
        '
        resources.ApplyResources(Me.ZS_LG_M, "ZS_LG_M")
        Me.ZS_LG_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZS_LG_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZS_LG_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZS_LG_M.Name = "ZS_LG_M"
        Me.ZS_LG_M.TabStop = False
        Me.ZS_LG_M.UseVisualStyleBackColor = False
        '
        'ZS_LG_T
        '
        Me.ZS_LG_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZS_LG_T.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ZS_LG_T, "ZS_LG_T")
        Me.ZS_LG_T.Name = "ZS_LG_T"
        '
        'ZS_BD_E
        '
        resources.ApplyResources(Me.ZS_BD_E, "ZS_BD_E")
        Me.ZS_BD_E.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ZS_BD_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZS_BD_E.DecimalPlaces = 3
        Me.ZS_BD_E.Maximum = New Decimal(New Integer() {25000, 0, 0, 0})
        Me.ZS_BD_E.Name = "ZS_BD_E"
        Me.ZS_BD_E.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ZS_BD_T
        '
        Me.ZS_BD_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZS_BD_T.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ZS_BD_T, "ZS_BD_T")
        Me.ZS_BD_T.Name = "ZS_BD_T"
        '
        'AlleWahl
        '
        Me.AlleWahl.Controls.Add(Me.mH)
        Me.AlleWahl.Controls.Add(Me.vZ)
        Me.AlleWahl.Controls.Add(Me.mM)
        resources.ApplyResources(Me.AlleWahl, "AlleWahl")
        Me.AlleWahl.Name = "AlleWahl"
        '
        'mH
        '
        resources.ApplyResources(Me.mH, "mH")
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.Name = "mH"
        Me.mH.TabStop = False
        Me.mH.UseVisualStyleBackColor = False
        '
        'vZ
        '
        resources.ApplyResources(Me.vZ, "vZ")
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.Name = "vZ"
        Me.vZ.TabStop = False
        Me.vZ.UseVisualStyleBackColor = False
        '
        'mM
        '
        resources.ApplyResources(Me.mM, "mM")
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.Name = "mM"
        Me.mM.TabStop = False
        Me.mM.UseVisualStyleBackColor = False
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.InfoBild, "InfoBild")
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.TabStop = False
        '
        'InfoBild2
        '
        Me.InfoBild2.BackColor = System.Drawing.Color.White
        Me.InfoBild2.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.InfoBild2, "InfoBild2")
        Me.InfoBild2.Name = "InfoBild2"
        Me.InfoBild2.TabStop = False
        '
        'InfoText
        '
        Me.InfoText.BackColor = System.Drawing.Color.White
        Me.InfoText.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.InfoText, "InfoText")
        Me.InfoText.Name = "InfoText"
        Me.InfoText.ReadOnly = True
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.L2, "L2")
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.KKK)
        Me.Panel1.Controls.Add(Me.KKK_T)
        Me.Panel1.Controls.Add(Me.VR3)
        Me.Panel1.Controls.Add(Me.VR1)
        Me.Panel1.Controls.Add(Me.Pvf)
        Me.Panel1.Controls.Add(Me.VR2)
        Me.Panel1.Controls.Add(Me.PvF_T)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'KKK
        '
        resources.ApplyResources(Me.KKK, "KKK")
        Me.KKK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KKK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KKK.DecimalPlaces = 2
        Me.KKK.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.KKK.InterceptArrowKeys = False
        Me.KKK.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.KKK.Minimum = New Decimal(New Integer() {9999, 0, 0, -2147483648})
        Me.KKK.Name = "KKK"
        '
        'KKK_T
        '
        resources.ApplyResources(Me.KKK_T, "KKK_T")
        Me.KKK_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.KKK_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.KKK_T.Name = "KKK_T"
        '
        'VR3
        '
        resources.ApplyResources(Me.VR3, "VR3")
        Me.VR3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VR3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VR3.FlatAppearance.BorderSize = 0
        Me.VR3.Name = "VR3"
        Me.VR3.UseVisualStyleBackColor = False
        '
        'VR1
        '
        resources.ApplyResources(Me.VR1, "VR1")
        Me.VR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VR1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VR1.FlatAppearance.BorderSize = 0
        Me.VR1.Name = "VR1"
        Me.VR1.UseVisualStyleBackColor = False
        '
        'Pvf
        '
        resources.ApplyResources(Me.Pvf, "Pvf")
        Me.Pvf.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Pvf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pvf.DecimalPlaces = 2
        Me.Pvf.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.Pvf.InterceptArrowKeys = False
        Me.Pvf.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Pvf.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.Pvf.Name = "Pvf"
        '
        'VR2
        '
        resources.ApplyResources(Me.VR2, "VR2")
        Me.VR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VR2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VR2.FlatAppearance.BorderSize = 0
        Me.VR2.Name = "VR2"
        Me.VR2.UseVisualStyleBackColor = False
        '
        'PvF_T
        '
        resources.ApplyResources(Me.PvF_T, "PvF_T")
        Me.PvF_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PvF_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.PvF_T.Name = "PvF_T"
        '
        'mnuTS
        '
        resources.ApplyResources(Me.mnuTS, "mnuTS")
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuTsOkWählen, Me.AnimationStart})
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
        Me.mnuTsFix.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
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
        Me.mnuTsErw.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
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
        'mnuTsOkWählen
        '
        Me.mnuTsOkWählen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOkWählen.Image = My.Resources.Resources.mnuTs3DWahl
        resources.ApplyResources(Me.mnuTsOkWählen, "mnuTsOkWählen")
        Me.mnuTsOkWählen.Margin = New System.Windows.Forms.Padding(20, 5, 0, 5)
        Me.mnuTsOkWählen.Name = "mnuTsOkWählen"
        '
        'AnimationStart
        '
        Me.AnimationStart.Image = My.Resources.Resources._04_Mehrfach
        resources.ApplyResources(Me.AnimationStart, "AnimationStart")
        Me.AnimationStart.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.AnimationStart.Name = "AnimationStart"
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
        'Zahnrad
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zahnrad"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.Panel2.PerformLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.ModulEingabe.ResumeLayout(False)
        CType(Me.Modul_L_W, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZähnezahlEingabe.ResumeLayout(False)
        CType(Me.Z_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KopfspielEingabe.ResumeLayout(False)
        CType(Me.c_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZahnradAußenEingabe.ResumeLayout(False)
        CType(Me.ZA_Bo_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZA_B_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZahnradAußenEingabeN.ResumeLayout(False)
        CType(Me.ZA_ND1_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZA_NL1_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZahnradAußenEingabeNN.ResumeLayout(False)
        CType(Me.ZA_ND2_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZA_NL2_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZahnradInnenEingabe.ResumeLayout(False)
        CType(Me.ZI_AD_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZI_B_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZahnstangeEingabe.ResumeLayout(False)
        CType(Me.ZS_LG_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZS_BD_E, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AlleWahl.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.KKK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pvf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
