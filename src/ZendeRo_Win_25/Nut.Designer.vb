Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nut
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Nut))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.L0 = New System.Windows.Forms.TreeView()
        Me.ImageListFürMenü = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_Eingabe = New System.Windows.Forms.Panel()
        Me.N_W2 = New System.Windows.Forms.NumericUpDown()
        Me.T_W2 = New System.Windows.Forms.NumericUpDown()
        Me.L_W2 = New System.Windows.Forms.NumericUpDown()
        Me.D_W2 = New System.Windows.Forms.NumericUpDown()
        Me.D_M1 = New System.Windows.Forms.Button()
        Me.N_M = New System.Windows.Forms.Button()
        Me.mN = New System.Windows.Forms.CheckBox()
        Me.L_M = New System.Windows.Forms.Button()
        Me.D_W1 = New System.Windows.Forms.NumericUpDown()
        Me.D_M2 = New System.Windows.Forms.Button()
        Me.D_T = New System.Windows.Forms.Label()
        Me.T_W1 = New System.Windows.Forms.NumericUpDown()
        Me.T_M = New System.Windows.Forms.Button()
        Me.t1T = New System.Windows.Forms.Label()
        Me.L_L = New System.Windows.Forms.ComboBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.L2_T = New System.Windows.Forms.Label()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Panel_Eingabe.SuspendLayout()
        CType(Me.N_W2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_W2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L_W2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_W2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D_W1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.T_W1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ErrorImage = Nothing
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.InitialImage = Nothing
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(400, 157)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 7
        Me.InfoBild.TabStop = False
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.BrowserMGT)
        Me.SC1.Panel1.Controls.Add(Me.L0)
        Me.SC1.Panel1.Controls.Add(Me.Panel_Eingabe)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.White
        Me.SC1.Panel2.Controls.Add(Me.L1)
        Me.SC1.Panel2.Controls.Add(Me.Hinweis)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(673, 408)
        Me.SC1.SplitterDistance = 270
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 80
        '
        'BrowserMGT
        '
        Me.BrowserMGT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowserMGT.BackColor = System.Drawing.Color.White
        Me.BrowserMGT.BackgroundImage = My.Resources.Resources.BrowserGrafik
        Me.BrowserMGT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BrowserMGT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BrowserMGT.FlatAppearance.BorderSize = 0
        Me.BrowserMGT.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BrowserMGT.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Highlight
        Me.BrowserMGT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BrowserMGT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BrowserMGT.Location = New System.Drawing.Point(221, 0)
        Me.BrowserMGT.Margin = New System.Windows.Forms.Padding(0)
        Me.BrowserMGT.Name = "BrowserMGT"
        Me.BrowserMGT.Size = New System.Drawing.Size(32, 32)
        Me.BrowserMGT.TabIndex = 79
        Me.BrowserMGT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BrowserMGT.UseVisualStyleBackColor = False
        '
        'L0
        '
        Me.L0.BackColor = System.Drawing.Color.White
        Me.L0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L0.FullRowSelect = True
        Me.L0.HideSelection = False
        Me.L0.HotTracking = True
        Me.L0.ImageIndex = 0
        Me.L0.ImageList = Me.ImageListFürMenü
        Me.L0.Indent = 5
        Me.L0.ItemHeight = 40
        Me.L0.LineColor = System.Drawing.Color.Silver
        Me.L0.Location = New System.Drawing.Point(0, 0)
        Me.L0.Margin = New System.Windows.Forms.Padding(0)
        Me.L0.Name = "L0"
        Me.L0.SelectedImageIndex = 0
        Me.L0.Size = New System.Drawing.Size(270, 220)
        Me.L0.TabIndex = 70
        '
        'ImageListFürMenü
        '
        Me.ImageListFürMenü.ImageStream = CType(resources.GetObject("ImageListFürMenü.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFürMenü.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListFürMenü.Images.SetKeyName(0, "00Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(1, "01Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(2, "02Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(3, "03Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(4, "04Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(5, "05Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(6, "06Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(7, "07Nut.gif")
        Me.ImageListFürMenü.Images.SetKeyName(8, "08Nut.gif")
        '
        'Panel_Eingabe
        '
        Me.Panel_Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_Eingabe.Controls.Add(Me.N_W2)
        Me.Panel_Eingabe.Controls.Add(Me.T_W2)
        Me.Panel_Eingabe.Controls.Add(Me.L_W2)
        Me.Panel_Eingabe.Controls.Add(Me.D_W2)
        Me.Panel_Eingabe.Controls.Add(Me.D_M1)
        Me.Panel_Eingabe.Controls.Add(Me.N_M)
        Me.Panel_Eingabe.Controls.Add(Me.mN)
        Me.Panel_Eingabe.Controls.Add(Me.L_M)
        Me.Panel_Eingabe.Controls.Add(Me.D_W1)
        Me.Panel_Eingabe.Controls.Add(Me.D_M2)
        Me.Panel_Eingabe.Controls.Add(Me.D_T)
        Me.Panel_Eingabe.Controls.Add(Me.T_W1)
        Me.Panel_Eingabe.Controls.Add(Me.T_M)
        Me.Panel_Eingabe.Controls.Add(Me.t1T)
        Me.Panel_Eingabe.Controls.Add(Me.L_L)
        Me.Panel_Eingabe.Controls.Add(Me.vZ)
        Me.Panel_Eingabe.Controls.Add(Me.mB)
        Me.Panel_Eingabe.Controls.Add(Me.L2_T)
        Me.Panel_Eingabe.Controls.Add(Me.mM)
        Me.Panel_Eingabe.Controls.Add(Me.Label1)
        Me.Panel_Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Eingabe.Location = New System.Drawing.Point(0, 220)
        Me.Panel_Eingabe.Name = "Panel_Eingabe"
        Me.Panel_Eingabe.Size = New System.Drawing.Size(270, 188)
        Me.Panel_Eingabe.TabIndex = 69
        '
        'N_W2
        '
        Me.N_W2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_W2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.N_W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_W2.DecimalPlaces = 1
        Me.N_W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_W2.Location = New System.Drawing.Point(170, 95)
        Me.N_W2.Margin = New System.Windows.Forms.Padding(0)
        Me.N_W2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.N_W2.Name = "N_W2"
        Me.N_W2.Size = New System.Drawing.Size(75, 16)
        Me.N_W2.TabIndex = 80
        Me.N_W2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N_W2.Value = New Decimal(New Integer() {8, 0, 0, 65536})
        '
        'T_W2
        '
        Me.T_W2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_W2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_W2.DecimalPlaces = 1
        Me.T_W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_W2.Location = New System.Drawing.Point(170, 70)
        Me.T_W2.Margin = New System.Windows.Forms.Padding(0)
        Me.T_W2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.T_W2.Name = "T_W2"
        Me.T_W2.Size = New System.Drawing.Size(75, 16)
        Me.T_W2.TabIndex = 76
        Me.T_W2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_W2.Value = New Decimal(New Integer() {8, 0, 0, 65536})
        '
        'L_W2
        '
        Me.L_W2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_W2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L_W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L_W2.DecimalPlaces = 1
        Me.L_W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_W2.Location = New System.Drawing.Point(170, 42)
        Me.L_W2.Margin = New System.Windows.Forms.Padding(0)
        Me.L_W2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.L_W2.Name = "L_W2"
        Me.L_W2.Size = New System.Drawing.Size(75, 16)
        Me.L_W2.TabIndex = 75
        Me.L_W2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.L_W2.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'D_W2
        '
        Me.D_W2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.D_W2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.D_W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_W2.DecimalPlaces = 1
        Me.D_W2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_W2.Location = New System.Drawing.Point(170, 12)
        Me.D_W2.Margin = New System.Windows.Forms.Padding(0)
        Me.D_W2.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.D_W2.Name = "D_W2"
        Me.D_W2.Size = New System.Drawing.Size(75, 16)
        Me.D_W2.TabIndex = 73
        Me.D_W2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.D_W2.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'D_M1
        '
        Me.D_M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.D_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D_M1.BackgroundImage = CType(resources.GetObject("D_M1.BackgroundImage"), System.Drawing.Image)
        Me.D_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.D_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D_M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.D_M1.Location = New System.Drawing.Point(125, 12)
        Me.D_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.D_M1.Name = "D_M1"
        Me.D_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D_M1.Size = New System.Drawing.Size(15, 16)
        Me.D_M1.TabIndex = 81
        Me.D_M1.TabStop = False
        Me.D_M1.UseVisualStyleBackColor = False
        '
        'N_M
        '
        Me.N_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.N_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.N_M.BackgroundImage = CType(resources.GetObject("N_M.BackgroundImage"), System.Drawing.Image)
        Me.N_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.N_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.N_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.N_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.N_M.Location = New System.Drawing.Point(249, 95)
        Me.N_M.Margin = New System.Windows.Forms.Padding(0)
        Me.N_M.Name = "N_M"
        Me.N_M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.N_M.Size = New System.Drawing.Size(16, 16)
        Me.N_M.TabIndex = 79
        Me.N_M.TabStop = False
        Me.N_M.UseVisualStyleBackColor = False
        '
        'mN
        '
        Me.mN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mN.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mN.Location = New System.Drawing.Point(7, 95)
        Me.mN.Name = "mN"
        Me.mN.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mN.Size = New System.Drawing.Size(257, 16)
        Me.mN.TabIndex = 78
        Me.mN.TabStop = False
        Me.mN.Text = "n"
        Me.mN.UseVisualStyleBackColor = False
        '
        'L_M
        '
        Me.L_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L_M.BackgroundImage = CType(resources.GetObject("L_M.BackgroundImage"), System.Drawing.Image)
        Me.L_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.L_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L_M.Location = New System.Drawing.Point(249, 42)
        Me.L_M.Margin = New System.Windows.Forms.Padding(0)
        Me.L_M.Name = "L_M"
        Me.L_M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L_M.Size = New System.Drawing.Size(17, 17)
        Me.L_M.TabIndex = 74
        Me.L_M.TabStop = False
        Me.L_M.UseVisualStyleBackColor = False
        '
        'D_W1
        '
        Me.D_W1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.D_W1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.D_W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_W1.DecimalPlaces = 1
        Me.D_W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_W1.Location = New System.Drawing.Point(41, 11)
        Me.D_W1.Margin = New System.Windows.Forms.Padding(0)
        Me.D_W1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.D_W1.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.D_W1.Name = "D_W1"
        Me.D_W1.Size = New System.Drawing.Size(82, 18)
        Me.D_W1.TabIndex = 72
        Me.D_W1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.D_W1.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'D_M2
        '
        Me.D_M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.D_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D_M2.BackgroundImage = CType(resources.GetObject("D_M2.BackgroundImage"), System.Drawing.Image)
        Me.D_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.D_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D_M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.D_M2.Location = New System.Drawing.Point(250, 12)
        Me.D_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.D_M2.Name = "D_M2"
        Me.D_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D_M2.Size = New System.Drawing.Size(16, 16)
        Me.D_M2.TabIndex = 71
        Me.D_M2.TabStop = False
        Me.D_M2.UseVisualStyleBackColor = False
        '
        'D_T
        '
        Me.D_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.D_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.D_T.Location = New System.Drawing.Point(7, 11)
        Me.D_T.Name = "D_T"
        Me.D_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.D_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D_T.Size = New System.Drawing.Size(138, 18)
        Me.D_T.TabIndex = 70
        Me.D_T.Text = "D"
        Me.D_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T_W1
        '
        Me.T_W1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T_W1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_W1.DecimalPlaces = 1
        Me.T_W1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_W1.Location = New System.Drawing.Point(41, 71)
        Me.T_W1.Margin = New System.Windows.Forms.Padding(0)
        Me.T_W1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.T_W1.Minimum = New Decimal(New Integer() {8, 0, 0, 65536})
        Me.T_W1.Name = "T_W1"
        Me.T_W1.ReadOnly = True
        Me.T_W1.Size = New System.Drawing.Size(82, 18)
        Me.T_W1.TabIndex = 69
        Me.T_W1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.T_W1.Value = New Decimal(New Integer() {8, 0, 0, 65536})
        '
        'T_M
        '
        Me.T_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T_M.BackgroundImage = CType(resources.GetObject("T_M.BackgroundImage"), System.Drawing.Image)
        Me.T_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.T_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T_M.Location = New System.Drawing.Point(249, 71)
        Me.T_M.Margin = New System.Windows.Forms.Padding(0)
        Me.T_M.Name = "T_M"
        Me.T_M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_M.Size = New System.Drawing.Size(16, 16)
        Me.T_M.TabIndex = 68
        Me.T_M.TabStop = False
        Me.T_M.UseVisualStyleBackColor = False
        '
        't1T
        '
        Me.t1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.t1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.t1T.Location = New System.Drawing.Point(7, 69)
        Me.t1T.Name = "t1T"
        Me.t1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.t1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.t1T.Size = New System.Drawing.Size(257, 18)
        Me.t1T.TabIndex = 67
        Me.t1T.Text = "t1"
        Me.t1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_L
        '
        Me.L_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L_L.BackColor = System.Drawing.SystemColors.Window
        Me.L_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L_L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_L.Items.AddRange(New Object() {"L1"})
        Me.L_L.Location = New System.Drawing.Point(41, 38)
        Me.L_L.Name = "L_L"
        Me.L_L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L_L.Size = New System.Drawing.Size(82, 24)
        Me.L_L.TabIndex = 15
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.Location = New System.Drawing.Point(7, 143)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(257, 16)
        Me.vZ.TabIndex = 1
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'mB
        '
        Me.mB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mB.Location = New System.Drawing.Point(7, 167)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mB.Size = New System.Drawing.Size(257, 16)
        Me.mB.TabIndex = 11
        Me.mB.TabStop = False
        Me.mB.Text = "mB"
        Me.mB.UseVisualStyleBackColor = False
        '
        'L2_T
        '
        Me.L2_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L2_T.Location = New System.Drawing.Point(7, 37)
        Me.L2_T.Name = "L2_T"
        Me.L2_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L2_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2_T.Size = New System.Drawing.Size(257, 24)
        Me.L2_T.TabIndex = 16
        Me.L2_T.Text = "L"
        Me.L2_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mM
        '
        Me.mM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.Location = New System.Drawing.Point(7, 119)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(257, 16)
        Me.mM.TabIndex = 0
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Location = New System.Drawing.Point(151, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(98, 18)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "B"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L1
        '
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.AllowUserToResizeColumns = False
        Me.L1.AllowUserToResizeRows = False
        Me.L1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L1.BackgroundColor = System.Drawing.Color.White
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L1.DefaultCellStyle = DataGridViewCellStyle10
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.EnableHeadersVisualStyles = False
        Me.L1.GridColor = System.Drawing.SystemColors.ControlLight
        Me.L1.Location = New System.Drawing.Point(0, 199)
        Me.L1.Margin = New System.Windows.Forms.Padding(0)
        Me.L1.MultiSelect = False
        Me.L1.Name = "L1"
        Me.L1.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L1.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.L1.RowHeadersVisible = False
        Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L1.ShowCellErrors = False
        Me.L1.ShowCellToolTips = False
        Me.L1.ShowEditingIcon = False
        Me.L1.ShowRowErrors = False
        Me.L1.Size = New System.Drawing.Size(400, 209)
        Me.L1.TabIndex = 44
        '
        'Hinweis
        '
        Me.Hinweis.Dock = System.Windows.Forms.DockStyle.Top
        Me.Hinweis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Hinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hinweis.ForeColor = System.Drawing.Color.Red
        Me.Hinweis.Location = New System.Drawing.Point(0, 157)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(400, 42)
        Me.Hinweis.TabIndex = 45
        Me.Hinweis.Text = "Hinweis"
        Me.Hinweis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Location = New System.Drawing.Point(1, 412)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(673, 42)
        Me.mnuTS.TabIndex = 81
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
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 409)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(673, 3)
        Me.Panel4.TabIndex = 85
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 86
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Nut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(675, 455)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.mnuTS)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Nut"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Nut"
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panel_Eingabe.ResumeLayout(False)
        CType(Me.N_W2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_W2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L_W2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_W2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D_W1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.T_W1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents L0 As TreeView
    Friend WithEvents Panel_Eingabe As Panel
    Friend WithEvents D_W1 As NumericUpDown
    Public WithEvents D_M2 As Button
    Public WithEvents D_T As Label
    Friend WithEvents T_W1 As NumericUpDown
    Public WithEvents T_M As Button
    Public WithEvents t1T As Label
    Public WithEvents L_L As ComboBox
    Public WithEvents vZ As CheckBox
    Public WithEvents mB As CheckBox
    Public WithEvents L2_T As Label
    Public WithEvents mM As CheckBox
    Friend WithEvents L1 As DataGridView
    Public WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TT As ToolTip
    Friend WithEvents D_W2 As NumericUpDown
    Friend WithEvents L_W2 As NumericUpDown
    Public WithEvents L_M As Button
    Friend WithEvents T_W2 As NumericUpDown
    Friend WithEvents N_W2 As NumericUpDown
    Public WithEvents N_M As Button
    Public WithEvents mN As CheckBox
    Public WithEvents Label1 As Label
    Friend WithEvents Hinweis As Label
    Public WithEvents D_M1 As Button
    Friend WithEvents ImageListFürMenü As ImageList
    Friend WithEvents BrowserMGT As Button
    Friend WithEvents ESC As Button
End Class
End Namespace
