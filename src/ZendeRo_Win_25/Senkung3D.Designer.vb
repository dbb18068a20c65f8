Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Senkung3D
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form Designer generierter Code "
    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Senkung3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.S_M2 = New System.Windows.Forms.Button()
        Me.S_M3 = New System.Windows.Forms.Button()
        Me.Lt1 = New System.Windows.Forms.ComboBox()
        Me.Lt1T = New System.Windows.Forms.Label()
        Me.Ld2 = New System.Windows.Forms.ComboBox()
        Me.Ld2T = New System.Windows.Forms.Label()
        Me.REIHE_3 = New System.Windows.Forms.RadioButton()
        Me.REIHE_2 = New System.Windows.Forms.RadioButton()
        Me.REIHE_1 = New System.Windows.Forms.RadioButton()
        Me.REIHE_0 = New System.Windows.Forms.RadioButton()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.S_M1 = New System.Windows.Forms.Button()
        Me.L = New System.Windows.Forms.TreeView()
        Me.ImageListSenkung = New System.Windows.Forms.ImageList(Me.components)
        Me.F2 = New System.Windows.Forms.NumericUpDown()
        Me.F1 = New System.Windows.Forms.NumericUpDown()
        Me.Lg = New System.Windows.Forms.NumericUpDown()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.L1T = New System.Windows.Forms.Label()
        Me.LgT = New System.Windows.Forms.Label()
        Me.F1T = New System.Windows.Forms.Label()
        Me.F2T = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.PanelOp = New System.Windows.Forms.Panel()
        Me.InfoText = New System.Windows.Forms.TextBox()
        Me.De = New System.Windows.Forms.NumericUpDown()
        Me.DezAnzeigeT = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.BrowserMGT)
        Me.SC1.Panel1.Controls.Add(Me.S_M2)
        Me.SC1.Panel1.Controls.Add(Me.S_M3)
        Me.SC1.Panel1.Controls.Add(Me.Lt1)
        Me.SC1.Panel1.Controls.Add(Me.Lt1T)
        Me.SC1.Panel1.Controls.Add(Me.Ld2)
        Me.SC1.Panel1.Controls.Add(Me.Ld2T)
        Me.SC1.Panel1.Controls.Add(Me.REIHE_3)
        Me.SC1.Panel1.Controls.Add(Me.REIHE_2)
        Me.SC1.Panel1.Controls.Add(Me.REIHE_1)
        Me.SC1.Panel1.Controls.Add(Me.REIHE_0)
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.S_M1)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.F2)
        Me.SC1.Panel1.Controls.Add(Me.F1)
        Me.SC1.Panel1.Controls.Add(Me.Lg)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.L1T)
        Me.SC1.Panel1.Controls.Add(Me.LgT)
        Me.SC1.Panel1.Controls.Add(Me.F1T)
        Me.SC1.Panel1.Controls.Add(Me.F2T)
        Me.SC1.Panel1.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelOp)
        Me.SC1.Size = New System.Drawing.Size(709, 312)
        Me.SC1.SplitterDistance = 354
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 81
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
        Me.BrowserMGT.Location = New System.Drawing.Point(169, 1)
        Me.BrowserMGT.Margin = New System.Windows.Forms.Padding(0)
        Me.BrowserMGT.Name = "BrowserMGT"
        Me.BrowserMGT.Size = New System.Drawing.Size(32, 32)
        Me.BrowserMGT.TabIndex = 99
        Me.BrowserMGT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BrowserMGT.UseVisualStyleBackColor = False
        '
        'S_M2
        '
        Me.S_M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.S_M2.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.S_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.S_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.S_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.S_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.S_M2.Location = New System.Drawing.Point(328, 109)
        Me.S_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.S_M2.Name = "S_M2"
        Me.S_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_M2.Size = New System.Drawing.Size(16, 16)
        Me.S_M2.TabIndex = 98
        Me.S_M2.TabStop = False
        Me.S_M2.UseVisualStyleBackColor = False
        '
        'S_M3
        '
        Me.S_M3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.S_M3.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.S_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.S_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.S_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.S_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.S_M3.Location = New System.Drawing.Point(328, 131)
        Me.S_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.S_M3.Name = "S_M3"
        Me.S_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_M3.Size = New System.Drawing.Size(16, 16)
        Me.S_M3.TabIndex = 97
        Me.S_M3.TabStop = False
        Me.S_M3.UseVisualStyleBackColor = False
        '
        'Lt1
        '
        Me.Lt1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lt1.BackColor = System.Drawing.SystemColors.Window
        Me.Lt1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Lt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lt1.Items.AddRange(New Object() {"L1"})
        Me.Lt1.Location = New System.Drawing.Point(267, 60)
        Me.Lt1.Name = "Lt1"
        Me.Lt1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lt1.Size = New System.Drawing.Size(77, 21)
        Me.Lt1.TabIndex = 95
        '
        'Lt1T
        '
        Me.Lt1T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lt1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lt1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lt1T.Location = New System.Drawing.Point(217, 60)
        Me.Lt1T.Margin = New System.Windows.Forms.Padding(0)
        Me.Lt1T.Name = "Lt1T"
        Me.Lt1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Lt1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lt1T.Size = New System.Drawing.Size(127, 21)
        Me.Lt1T.TabIndex = 96
        Me.Lt1T.Text = "t..."
        Me.Lt1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ld2
        '
        Me.Ld2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ld2.BackColor = System.Drawing.SystemColors.Window
        Me.Ld2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ld2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ld2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ld2.Items.AddRange(New Object() {"L1"})
        Me.Ld2.Location = New System.Drawing.Point(267, 33)
        Me.Ld2.Name = "Ld2"
        Me.Ld2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ld2.Size = New System.Drawing.Size(77, 21)
        Me.Ld2.TabIndex = 93
        '
        'Ld2T
        '
        Me.Ld2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ld2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ld2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ld2T.Location = New System.Drawing.Point(217, 33)
        Me.Ld2T.Margin = New System.Windows.Forms.Padding(0)
        Me.Ld2T.Name = "Ld2T"
        Me.Ld2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ld2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ld2T.Size = New System.Drawing.Size(127, 21)
        Me.Ld2T.TabIndex = 94
        Me.Ld2T.Text = "d..."
        Me.Ld2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'REIHE_3
        '
        Me.REIHE_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.REIHE_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_3.FlatAppearance.BorderSize = 0
        Me.REIHE_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_3.Location = New System.Drawing.Point(217, 219)
        Me.REIHE_3.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_3.Name = "REIHE_3"
        Me.REIHE_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_3.Size = New System.Drawing.Size(127, 18)
        Me.REIHE_3.TabIndex = 76
        Me.REIHE_3.Text = "REIHE_4"
        Me.REIHE_3.UseVisualStyleBackColor = False
        '
        'REIHE_2
        '
        Me.REIHE_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.REIHE_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_2.FlatAppearance.BorderSize = 0
        Me.REIHE_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_2.Location = New System.Drawing.Point(217, 197)
        Me.REIHE_2.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_2.Name = "REIHE_2"
        Me.REIHE_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_2.Size = New System.Drawing.Size(127, 18)
        Me.REIHE_2.TabIndex = 75
        Me.REIHE_2.Text = "REIHE_2"
        Me.REIHE_2.UseVisualStyleBackColor = False
        '
        'REIHE_1
        '
        Me.REIHE_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.REIHE_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_1.FlatAppearance.BorderSize = 0
        Me.REIHE_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_1.Location = New System.Drawing.Point(217, 175)
        Me.REIHE_1.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_1.Name = "REIHE_1"
        Me.REIHE_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_1.Size = New System.Drawing.Size(127, 18)
        Me.REIHE_1.TabIndex = 74
        Me.REIHE_1.Text = "REIHE_1"
        Me.REIHE_1.UseVisualStyleBackColor = False
        '
        'REIHE_0
        '
        Me.REIHE_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.REIHE_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_0.FlatAppearance.BorderSize = 0
        Me.REIHE_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_0.Location = New System.Drawing.Point(217, 153)
        Me.REIHE_0.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_0.Name = "REIHE_0"
        Me.REIHE_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_0.Size = New System.Drawing.Size(127, 18)
        Me.REIHE_0.TabIndex = 73
        Me.REIHE_0.Text = "REIHE_F"
        Me.REIHE_0.UseVisualStyleBackColor = False
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(11, 261)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(337, 18)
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
        Me.Ma.Location = New System.Drawing.Point(11, 285)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(337, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'S_M1
        '
        Me.S_M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.S_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.S_M1.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.S_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.S_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.S_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.S_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.S_M1.Location = New System.Drawing.Point(328, 87)
        Me.S_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.S_M1.Name = "S_M1"
        Me.S_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.S_M1.Size = New System.Drawing.Size(16, 16)
        Me.S_M1.TabIndex = 92
        Me.S_M1.TabStop = False
        Me.S_M1.UseVisualStyleBackColor = False
        '
        'L
        '
        Me.L.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L.BackColor = System.Drawing.Color.White
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L.FullRowSelect = True
        Me.L.HideSelection = False
        Me.L.HotTracking = True
        Me.L.ImageIndex = 0
        Me.L.ImageList = Me.ImageListSenkung
        Me.L.Indent = 5
        Me.L.ItemHeight = 55
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Location = New System.Drawing.Point(2, 3)
        Me.L.Margin = New System.Windows.Forms.Padding(0)
        Me.L.Name = "L"
        Me.L.SelectedImageIndex = 0
        Me.L.ShowLines = False
        Me.L.ShowPlusMinus = False
        Me.L.ShowRootLines = False
        Me.L.Size = New System.Drawing.Size(215, 247)
        Me.L.TabIndex = 78
        '
        'ImageListSenkung
        '
        Me.ImageListSenkung.ImageStream = CType(resources.GetObject("ImageListSenkung.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSenkung.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListSenkung.Images.SetKeyName(0, "01_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(1, "02_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(2, "03_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(3, "04_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(4, "05_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(5, "06_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(6, "07_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(7, "08_Senkung.gif")
        Me.ImageListSenkung.Images.SetKeyName(8, "09_Senkung.gif")
        '
        'F2
        '
        Me.F2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F2.DecimalPlaces = 1
        Me.F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.F2.Location = New System.Drawing.Point(267, 131)
        Me.F2.Margin = New System.Windows.Forms.Padding(0)
        Me.F2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(48, 16)
        Me.F2.TabIndex = 81
        Me.F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'F1
        '
        Me.F1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F1.DecimalPlaces = 1
        Me.F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.F1.Location = New System.Drawing.Point(267, 109)
        Me.F1.Margin = New System.Windows.Forms.Padding(0)
        Me.F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(48, 16)
        Me.F1.TabIndex = 79
        Me.F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lg
        '
        Me.Lg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg.DecimalPlaces = 3
        Me.Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg.Location = New System.Drawing.Point(267, 87)
        Me.Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Lg.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Lg.Name = "Lg"
        Me.Lg.Size = New System.Drawing.Size(48, 16)
        Me.Lg.TabIndex = 77
        Me.Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'L1
        '
        Me.L1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Items.AddRange(New Object() {"L1"})
        Me.L1.Location = New System.Drawing.Point(267, 6)
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(77, 21)
        Me.L1.TabIndex = 28
        '
        'L1T
        '
        Me.L1T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1T.Location = New System.Drawing.Point(217, 6)
        Me.L1T.Margin = New System.Windows.Forms.Padding(0)
        Me.L1T.Name = "L1T"
        Me.L1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1T.Size = New System.Drawing.Size(127, 21)
        Me.L1T.TabIndex = 29
        Me.L1T.Text = "L1"
        Me.L1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LgT
        '
        Me.LgT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LgT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LgT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LgT.Location = New System.Drawing.Point(217, 87)
        Me.LgT.Margin = New System.Windows.Forms.Padding(0)
        Me.LgT.Name = "LgT"
        Me.LgT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LgT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LgT.Size = New System.Drawing.Size(127, 16)
        Me.LgT.TabIndex = 27
        Me.LgT.Text = "Lg"
        Me.LgT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F1T
        '
        Me.F1T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.F1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.F1T.Location = New System.Drawing.Point(217, 109)
        Me.F1T.Margin = New System.Windows.Forms.Padding(0)
        Me.F1T.Name = "F1T"
        Me.F1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.F1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.F1T.Size = New System.Drawing.Size(127, 16)
        Me.F1T.TabIndex = 80
        Me.F1T.Text = "F1 x45°"
        Me.F1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F2T
        '
        Me.F2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.F2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.F2T.Location = New System.Drawing.Point(217, 131)
        Me.F2T.Margin = New System.Windows.Forms.Padding(0)
        Me.F2T.Name = "F2T"
        Me.F2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.F2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.F2T.Size = New System.Drawing.Size(127, 16)
        Me.F2T.TabIndex = 82
        Me.F2T.Text = "F2  x45°"
        Me.F2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.InfoBild.Size = New System.Drawing.Size(352, 97)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'PanelOp
        '
        Me.PanelOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelOp.Controls.Add(Me.InfoText)
        Me.PanelOp.Controls.Add(Me.De)
        Me.PanelOp.Controls.Add(Me.DezAnzeigeT)
        Me.PanelOp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOp.Location = New System.Drawing.Point(0, 97)
        Me.PanelOp.Name = "PanelOp"
        Me.PanelOp.Size = New System.Drawing.Size(352, 215)
        Me.PanelOp.TabIndex = 50
        '
        'InfoText
        '
        Me.InfoText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoText.BackColor = System.Drawing.Color.White
        Me.InfoText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoText.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText.Location = New System.Drawing.Point(0, 0)
        Me.InfoText.Multiline = True
        Me.InfoText.Name = "InfoText"
        Me.InfoText.ReadOnly = True
        Me.InfoText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.InfoText.ShortcutsEnabled = False
        Me.InfoText.Size = New System.Drawing.Size(352, 182)
        Me.InfoText.TabIndex = 50
        Me.InfoText.WordWrap = False
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(314, 193)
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
        Me.DezAnzeigeT.Location = New System.Drawing.Point(6, 189)
        Me.DezAnzeigeT.Name = "DezAnzeigeT"
        Me.DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DezAnzeigeT.Size = New System.Drawing.Size(340, 16)
        Me.DezAnzeigeT.TabIndex = 46
        Me.DezAnzeigeT.Text = "D1"
        Me.DezAnzeigeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsFix, Me.mnuTsMin, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 313)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(709, 42)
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
        'mnuStVideo
        '
        Me.mnuStVideo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuStVideo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuStVideo.Image = My.Resources.Resources.mnuStVideo
        Me.mnuStVideo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuStVideo.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuStVideo.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuStVideo.Name = "mnuStVideo"
        Me.mnuStVideo.Size = New System.Drawing.Size(52, 38)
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
        Me.Panel4.Location = New System.Drawing.Point(1, 310)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(709, 3)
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
        'Senkung3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(711, 356)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Senkung3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Senkung3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOp.ResumeLayout(False)
        Me.PanelOp.PerformLayout()
        CType(Me.De, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents Ha As System.Windows.Forms.CheckBox
    Public WithEvents Ma As System.Windows.Forms.CheckBox
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Friend WithEvents PanelOp As System.Windows.Forms.Panel
    Friend WithEvents De As System.Windows.Forms.NumericUpDown
    Public WithEvents DezAnzeigeT As System.Windows.Forms.Label
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents S_M1 As System.Windows.Forms.Button
    Friend WithEvents F2 As System.Windows.Forms.NumericUpDown
    Public WithEvents F2T As System.Windows.Forms.Label
    Friend WithEvents F1 As System.Windows.Forms.NumericUpDown
    Public WithEvents F1T As System.Windows.Forms.Label
    Friend WithEvents L As System.Windows.Forms.TreeView
    Friend WithEvents Lg As System.Windows.Forms.NumericUpDown
    Public WithEvents REIHE_3 As System.Windows.Forms.RadioButton
    Public WithEvents REIHE_2 As System.Windows.Forms.RadioButton
    Public WithEvents REIHE_1 As System.Windows.Forms.RadioButton
    Public WithEvents REIHE_0 As System.Windows.Forms.RadioButton
    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Public WithEvents L1T As System.Windows.Forms.Label
    Public WithEvents LgT As System.Windows.Forms.Label
    Friend WithEvents InfoText As System.Windows.Forms.TextBox
    Friend WithEvents ImageListSenkung As System.Windows.Forms.ImageList
    Public WithEvents Ld2 As System.Windows.Forms.ComboBox
    Public WithEvents Ld2T As System.Windows.Forms.Label
    Public WithEvents Lt1 As System.Windows.Forms.ComboBox
    Public WithEvents Lt1T As System.Windows.Forms.Label
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents S_M2 As System.Windows.Forms.Button
    Public WithEvents S_M3 As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOk2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents BrowserMGT As System.Windows.Forms.Button
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As System.Windows.Forms.Button
#End Region
End Class
End Namespace
