Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Scheiben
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Scheiben))
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.mBo = New System.Windows.Forms.CheckBox()
        Me.L = New System.Windows.Forms.TreeView()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.L1T = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00_Scheiben_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01_Scheiben_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02_Scheiben_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03_Scheiben_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04_Scheiben_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05_Scheiben_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06_Scheiben_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "07_Scheiben_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "08_Scheiben_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "09_Scheiben_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "10_Scheiben_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "11_Scheiben_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "12_Scheiben_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "13_Scheiben_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "14_Scheiben_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "15_Scheiben_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "16_Scheiben_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "17_Scheiben_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(18, "18_Scheiben_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(19, "19_Scheiben_4.gif")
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
        Me.SC1.Panel1.Controls.Add(Me.mBo)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.L1T)
        Me.SC1.Panel1MinSize = 0
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2MinSize = 0
        Me.SC1.Size = New System.Drawing.Size(512, 419)
        Me.SC1.SplitterDistance = 353
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 48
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
        Me.BrowserMGT.Location = New System.Drawing.Point(305, 0)
        Me.BrowserMGT.Margin = New System.Windows.Forms.Padding(0)
        Me.BrowserMGT.Name = "BrowserMGT"
        Me.BrowserMGT.Size = New System.Drawing.Size(32, 32)
        Me.BrowserMGT.TabIndex = 79
        Me.BrowserMGT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BrowserMGT.UseVisualStyleBackColor = False
        '
        'mBo
        '
        Me.mBo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mBo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mBo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mBo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mBo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mBo.Location = New System.Drawing.Point(6, 394)
        Me.mBo.Name = "mBo"
        Me.mBo.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mBo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mBo.Size = New System.Drawing.Size(341, 17)
        Me.mBo.TabIndex = 47
        Me.mBo.TabStop = False
        Me.mBo.Text = "mBo"
        Me.mBo.UseVisualStyleBackColor = False
        '
        'L
        '
        Me.L.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.HotTracking = True
        Me.L.Indent = 15
        Me.L.ItemHeight = 40
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Location = New System.Drawing.Point(0, 0)
        Me.L.Margin = New System.Windows.Forms.Padding(0)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(353, 315)
        Me.L.StateImageList = Me.ImagelistFürListe
        Me.L.TabIndex = 46
        '
        'mM
        '
        Me.mM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mM.Location = New System.Drawing.Point(6, 352)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(341, 17)
        Me.mM.TabIndex = 38
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.vZ.Location = New System.Drawing.Point(6, 373)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(341, 17)
        Me.vZ.TabIndex = 39
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'L1
        '
        Me.L1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Location = New System.Drawing.Point(46, 329)
        Me.L1.MaxDropDownItems = 20
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(291, 21)
        Me.L1.TabIndex = 29
        '
        'L1T
        '
        Me.L1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.L1T.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L1T.Location = New System.Drawing.Point(6, 329)
        Me.L1T.Name = "L1T"
        Me.L1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1T.Size = New System.Drawing.Size(341, 21)
        Me.L1T.TabIndex = 34
        Me.L1T.Text = "L1"
        Me.L1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle39
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.GridColor = System.Drawing.SystemColors.ControlLight
        Me.L2.Location = New System.Drawing.Point(0, 170)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle40
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(156, 249)
        Me.L2.TabIndex = 43
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(156, 170)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 37
        Me.InfoBild.TabStop = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 23)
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
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuTsFix, Me.mnuTsErw})
        Me.mnuTS.Location = New System.Drawing.Point(1, 420)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(512, 42)
        Me.mnuTS.TabIndex = 75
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
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(1, 417)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(512, 3)
        Me.StatusPanele.TabIndex = 76
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 85
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Scheiben
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(514, 463)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Scheiben"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Scheiben"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TT As ToolTip
    Friend WithEvents ImagelistFürListe As ImageList
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents L As TreeView
    Public WithEvents L1T As Label
    Public WithEvents L1 As ComboBox
    Friend WithEvents L2 As DataGridView
    Friend WithEvents InfoBild As PictureBox
    Public WithEvents mM As CheckBox
    Public WithEvents vZ As CheckBox
    Public WithEvents mBo As CheckBox
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents BrowserMGT As Button
    Friend WithEvents ESC As Button
End Class
End Namespace
