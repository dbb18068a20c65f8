Namespace ZendeRo_Win_25
Partial Class Bolzen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Bolzen))
        Dim DataGridViewCellStyle13 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.TT = New ToolTip(Me.components)
        Me.ImagelistFürListe = New ImageList(Me.components)
        Me.SC1 = New SplitContainer()
        Me.BrowserMGT = New Button()
        Me.ME_L1 = New Label()
        Me.ME_F30 = New RadioButton()
        Me.ME_F45 = New RadioButton()
        Me.L = New TreeView()
        Me.mM = New CheckBox()
        Me.vZ = New CheckBox()
        Me.L1 = New ComboBox()
        Me.L3 = New ComboBox()
        Me.L1T = New Label()
        Me.L3T = New Label()
        Me.L2 = New DataGridView()
        Me.Zusatzinfo = New Label()
        Me.InfoBild = New PictureBox()
        Me.mnuTS = New ToolStrip()
        Me.mnuTsAus = New ToolStripButton()
        Me.mnuTsHilf = New ToolStripButton()
        Me.mnuTsMin = New ToolStripButton()
        Me.mnuTsFix = New ToolStripButton()
        Me.mnuTsErw = New ToolStripButton()
        Me.mnuTsOK0 = New ToolStripButton()
        Me.mnuTsOK1 = New ToolStripButton()
        Me.mnuTsOk2 = New ToolStripButton()
        Me.StatusPanele = New Panel()
        Me.ESC = New Button()
        CType(Me.SC1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.L2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00_2338A_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01_2338A_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02_2338A_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03_2338A_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04_2338B_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05_2338B_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06_2338B_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "07_2338C_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "08_2338C_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "09_2338C_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "10_2340A_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "11_2340A_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "12_2340A_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "13_2340B_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "14_2340B_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "15_2340B_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "16_2340B_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "17_2341A_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(18, "18_2341A_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(19, "19_2341A_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(20, "20_2341A_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(21, "21_2341B_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(22, "22_2341B_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(23, "23_2341B_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(24, "24_2341B_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(25, "25_8734_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(26, "26_8734_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(27, "27_8734_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(28, "28_8734_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(29, "29_8735_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(30, "30_8735_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(31, "31_8735_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(32, "32_8735_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(33, "33_8735_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(34, "34_2340ME_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(35, "35_2340ME_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(36, "36_2340ME_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(37, "37_2340ME_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(38, "38_2341ME_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(39, "39_2341ME_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(40, "40_2341ME_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(41, "41_2341ME_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(42, "42_2341ME_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(43, "43_2340B_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(44, "44_2341B_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(45, "44_2341B_6.gif")
        '
        'SC1
        '
        Me.SC1.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        resources.ApplyResources(Me.SC1, "SC1")
        Me.SC1.FixedPanel = FixedPanel.Panel2
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.BrowserMGT)
        Me.SC1.Panel1.Controls.Add(Me.ME_L1)
        Me.SC1.Panel1.Controls.Add(Me.ME_F30)
        Me.SC1.Panel1.Controls.Add(Me.ME_F45)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.L3)
        Me.SC1.Panel1.Controls.Add(Me.L1T)
        Me.SC1.Panel1.Controls.Add(Me.L3T)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.Zusatzinfo)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        '
        'BrowserMGT
        '
        resources.ApplyResources(Me.BrowserMGT, "BrowserMGT")
        Me.BrowserMGT.BackColor = Color.White
        Me.BrowserMGT.BackgroundImage = My.Resources.Resources.BrowserGrafik
        Me.BrowserMGT.Cursor = Cursors.Hand
        Me.BrowserMGT.FlatAppearance.BorderSize = 0
        Me.BrowserMGT.FlatAppearance.MouseDownBackColor = SystemColors.GradientActiveCaption
        Me.BrowserMGT.FlatAppearance.MouseOverBackColor = SystemColors.Highlight
        Me.BrowserMGT.Name = "BrowserMGT"
        Me.BrowserMGT.UseVisualStyleBackColor = False
        '
        'ME_L1
        '
        resources.ApplyResources(Me.ME_L1, "ME_L1")
        Me.ME_L1.BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ME_L1.FlatStyle = FlatStyle.Flat
        Me.ME_L1.Name = "ME_L1"
        '
        'ME_F30
        '
        resources.ApplyResources(Me.ME_F30, "ME_F30")
        Me.ME_F30.BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ME_F30.Cursor = Cursors.Hand
        Me.ME_F30.Name = "ME_F30"
        Me.ME_F30.TabStop = True
        Me.ME_F30.UseVisualStyleBackColor = False
        '
        'ME_F45
        '
        resources.ApplyResources(Me.ME_F45, "ME_F45")
        Me.ME_F45.BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ME_F45.Cursor = Cursors.Hand
        Me.ME_F45.Name = "ME_F45"
        Me.ME_F45.TabStop = True
        Me.ME_F45.UseVisualStyleBackColor = False
        '
        'L
        '
        resources.ApplyResources(Me.L, "L")
        Me.L.BorderStyle = BorderStyle.None
        Me.L.Cursor = Cursors.Hand
        Me.L.HideSelection = False
        Me.L.HotTracking = True
        Me.L.ItemHeight = 50
        Me.L.LineColor = Color.Silver
        Me.L.Name = "L"
        '
        'mM
        '
        resources.ApplyResources(Me.mM, "mM")
        Me.mM.BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = Cursors.Hand
        Me.mM.Name = "mM"
        Me.mM.TabStop = False
        Me.mM.UseVisualStyleBackColor = False
        '
        'vZ
        '
        resources.ApplyResources(Me.vZ, "vZ")
        Me.vZ.BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = Cursors.Hand
        Me.vZ.Name = "vZ"
        Me.vZ.TabStop = False
        Me.vZ.UseVisualStyleBackColor = False
        '
        'L1
        '
        resources.ApplyResources(Me.L1, "L1")
        Me.L1.BackColor = SystemColors.Window
        Me.L1.Cursor = Cursors.Hand
        Me.L1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.L1.Name = "L1"
        '
        'L3
        '
        resources.ApplyResources(Me.L3, "L3")
        Me.L3.BackColor = SystemColors.Window
        Me.L3.Cursor = Cursors.Hand
        Me.L3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.L3.Name = "L3"
        '
        'L1T
        '
        resources.ApplyResources(Me.L1T, "L1T")
        Me.L1T.BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = Cursors.Default
        Me.L1T.Name = "L1T"
        '
        'L3T
        '
        resources.ApplyResources(Me.L3T, "L3T")
        Me.L3T.BackColor = Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L3T.Cursor = Cursors.Default
        Me.L3T.Name = "L3T"
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        Me.L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        Me.L2.BackgroundColor = Color.White
        Me.L2.BorderStyle = BorderStyle.None
        Me.L2.ClipboardCopyMode = DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = SystemColors.Control
        DataGridViewCellStyle13.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.L2.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = Cursors.Hand
        DataGridViewCellStyle14.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = SystemColors.Window
        DataGridViewCellStyle14.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle14
        resources.ApplyResources(Me.L2, "L2")
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.GridColor = SystemColors.ControlLight
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        DataGridViewCellStyle15.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = SystemColors.Control
        DataGridViewCellStyle15.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        '
        'Zusatzinfo
        '
        resources.ApplyResources(Me.Zusatzinfo, "Zusatzinfo")
        Me.Zusatzinfo.Name = "Zusatzinfo"
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = Color.White
        Me.InfoBild.Cursor = Cursors.Hand
        resources.ApplyResources(Me.InfoBild, "InfoBild")
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        resources.ApplyResources(Me.mnuTS, "mnuTS")
        Me.mnuTS.BackColor = Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.GripMargin = New Padding(0)
        Me.mnuTS.GripStyle = ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.RenderMode = ToolStripRenderMode.Professional
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        resources.ApplyResources(Me.mnuTsAus, "mnuTsAus")
        Me.mnuTsAus.Margin = New Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        resources.ApplyResources(Me.mnuTsHilf, "mnuTsHilf")
        Me.mnuTsHilf.Margin = New Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        resources.ApplyResources(Me.mnuTsMin, "mnuTsMin")
        Me.mnuTsMin.Margin = New Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        resources.ApplyResources(Me.mnuTsFix, "mnuTsFix")
        Me.mnuTsFix.Margin = New Padding(0, 5, 0, 5)
        Me.mnuTsFix.Name = "mnuTsFix"
        '
        'mnuTsErw
        '
        Me.mnuTsErw.Alignment = ToolStripItemAlignment.Right
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        resources.ApplyResources(Me.mnuTsErw, "mnuTsErw")
        Me.mnuTsErw.Margin = New Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        resources.ApplyResources(Me.mnuTsOK0, "mnuTsOK0")
        Me.mnuTsOK0.Margin = New Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = My.Resources.Resources.mnuTsOK1
        resources.ApplyResources(Me.mnuTsOK1, "mnuTsOK1")
        Me.mnuTsOK1.Margin = New Padding(10, 0, 0, 0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        '
        'mnuTsOk2
        '
        Me.mnuTsOk2.BackColor = Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTsOk2.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuTsOk2.Image = My.Resources.Resources.mnuTsOK2
        resources.ApplyResources(Me.mnuTsOk2, "mnuTsOk2")
        Me.mnuTsOk2.Margin = New Padding(10, 0, 0, 0)
        Me.mnuTsOk2.Name = "mnuTsOk2"
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        resources.ApplyResources(Me.StatusPanele, "StatusPanele")
        Me.StatusPanele.Name = "StatusPanele"
        '
        'ESC
        '
        Me.ESC.DialogResult = DialogResult.Cancel
        resources.ApplyResources(Me.ESC, "ESC")
        Me.ESC.Name = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Bolzen
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.BackColor = Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bolzen"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel1.PerformLayout()
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.L2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents TT As ToolTip
    Friend WithEvents ImagelistFürListe As ImageList
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents L As TreeView
    Public WithEvents L1T As Label
    Public WithEvents L3T As Label
    Public WithEvents L1 As ComboBox
    Public WithEvents L3 As ComboBox
    Friend WithEvents L2 As DataGridView
    Friend WithEvents InfoBild As PictureBox
    Public WithEvents mM As CheckBox
    Public WithEvents vZ As CheckBox
    Public WithEvents mnuTS As ToolStrip
End Class
End Namespace
