Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Muttern
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer

	Public TT As System.Windows.Forms.ToolTip
	Public WithEvents mG As System.Windows.Forms.CheckBox
	Public WithEvents L1 As System.Windows.Forms.ComboBox
	Public WithEvents vZ As System.Windows.Forms.CheckBox
	Public WithEvents mM As System.Windows.Forms.CheckBox
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Muttern))
		Me.TT = New System.Windows.Forms.ToolTip(Me.components)
		Me.mG = New System.Windows.Forms.CheckBox()
		Me.L1 = New System.Windows.Forms.ComboBox()
		Me.vZ = New System.Windows.Forms.CheckBox()
		Me.mM = New System.Windows.Forms.CheckBox()
		Me.L1T = New System.Windows.Forms.Label()
		Me.InfoBild = New System.Windows.Forms.PictureBox()
		Me.L = New System.Windows.Forms.TreeView()
		Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
		Me.GW_1 = New System.Windows.Forms.RadioButton()
		Me.GW_2 = New System.Windows.Forms.RadioButton()
		Me.GW_3 = New System.Windows.Forms.RadioButton()
		Me.L2 = New System.Windows.Forms.DataGridView()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.SC1 = New System.Windows.Forms.SplitContainer()
		Me.BrowserMGT = New System.Windows.Forms.Button()
		Me.mnuTS = New System.Windows.Forms.ToolStrip()
		Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
		Me.StatusPanele = New System.Windows.Forms.Panel()
		Me.ESC = New System.Windows.Forms.Button()
		CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SC1.Panel1.SuspendLayout()
		Me.SC1.Panel2.SuspendLayout()
		Me.SC1.SuspendLayout()
		Me.mnuTS.SuspendLayout()
		Me.SuspendLayout()
		'
		'TT
		'
		Me.TT.IsBalloon = True
		Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		Me.TT.ToolTipTitle = "Info"
		'
		'mG
		'
		resources.ApplyResources(Me.mG, "mG")
		Me.mG.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.mG.Cursor = System.Windows.Forms.Cursors.Hand
		Me.mG.Name = "mG"
		Me.mG.TabStop = False
		Me.mG.UseVisualStyleBackColor = False
		'
		'L1
		'
		resources.ApplyResources(Me.L1, "L1")
		Me.L1.BackColor = System.Drawing.SystemColors.Window
		Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.L1.Name = "L1"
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
		'L1T
		'
		resources.ApplyResources(Me.L1T, "L1T")
		Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
		Me.L1T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.L1T.Name = "L1T"
		'
		'InfoBild
		'
		Me.InfoBild.BackColor = System.Drawing.Color.White
		Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
		resources.ApplyResources(Me.InfoBild, "InfoBild")
		Me.InfoBild.Name = "InfoBild"
		Me.InfoBild.TabStop = False
		'
		'L
		'
		resources.ApplyResources(Me.L, "L")
		Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L.HideSelection = False
		Me.L.HotTracking = True
		Me.L.ItemHeight = 64
		Me.L.LineColor = System.Drawing.Color.Silver
		Me.L.Name = "L"
		Me.L.StateImageList = Me.ImagelistFürListe
		'
		'ImagelistFürListe
		'
		Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
		Me.ImagelistFürListe.Images.SetKeyName(0, "00_DIN431_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(1, "01_DIN431_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(2, "02_DIN431_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(3, "03_DIN431_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(4, "04_DIN439_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(5, "05_DIN439_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(6, "06_DIN439_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(7, "07_DIN439_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(8, "08_DIN439_5.gif")
		Me.ImagelistFürListe.Images.SetKeyName(9, "09_DIN439_6.gif")
		Me.ImagelistFürListe.Images.SetKeyName(10, "10_DIN439_7.gif")
		Me.ImagelistFürListe.Images.SetKeyName(11, "11_DIN439_8.gif")
		Me.ImagelistFürListe.Images.SetKeyName(12, "12_DIN934_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(13, "13_DIN934_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(14, "14_DIN934_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(15, "15_DIN934_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(16, "16_DIN936_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(17, "17_DIN936_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(18, "18_DIN936_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(19, "19_DIN936_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(20, "20_DIN985_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(21, "21_DIN985_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(22, "22_DIN985_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(23, "23_DIN985_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(24, "24_DIN1587_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(25, "25_DIN1587_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(26, "26_DIN1587_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(27, "27_DIN1587_4.gif")
		'
		'GW_1
		'
		resources.ApplyResources(Me.GW_1, "GW_1")
		Me.GW_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.GW_1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.GW_1.FlatAppearance.BorderSize = 0
		Me.GW_1.Name = "GW_1"
		Me.GW_1.UseVisualStyleBackColor = False
		'
		'GW_2
		'
		resources.ApplyResources(Me.GW_2, "GW_2")
		Me.GW_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.GW_2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.GW_2.FlatAppearance.BorderSize = 0
		Me.GW_2.Name = "GW_2"
		Me.GW_2.UseVisualStyleBackColor = False
		'
		'GW_3
		'
		resources.ApplyResources(Me.GW_3, "GW_3")
		Me.GW_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.GW_3.Checked = True
		Me.GW_3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.GW_3.FlatAppearance.BorderSize = 0
		Me.GW_3.Name = "GW_3"
		Me.GW_3.TabStop = True
		Me.GW_3.UseVisualStyleBackColor = False
		'
		'L2
		'
		Me.L2.AllowUserToAddRows = False
		Me.L2.AllowUserToDeleteRows = False
		Me.L2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
		Me.L2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
		Me.L2.BackgroundColor = System.Drawing.Color.White
		Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
		Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
		Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.L2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
		Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
		resources.ApplyResources(Me.L2, "L2")
		Me.L2.EnableHeadersVisualStyles = False
		Me.L2.GridColor = System.Drawing.SystemColors.ControlLight
		Me.L2.MultiSelect = False
		Me.L2.Name = "L2"
		Me.L2.ReadOnly = True
		Me.L2.RowHeadersVisible = False
		Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.L2.ShowCellErrors = False
		Me.L2.ShowCellToolTips = False
		Me.L2.ShowEditingIcon = False
		Me.L2.ShowRowErrors = False
		'
		'Column1
		'
		resources.ApplyResources(Me.Column1, "Column1")
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = True
		'
		'Column2
		'
		resources.ApplyResources(Me.Column2, "Column2")
		Me.Column2.Name = "Column2"
		Me.Column2.ReadOnly = True
		'
		'Column3
		'
		resources.ApplyResources(Me.Column3, "Column3")
		Me.Column3.Name = "Column3"
		Me.Column3.ReadOnly = True
		'
		'Column4
		'
		resources.ApplyResources(Me.Column4, "Column4")
		Me.Column4.Name = "Column4"
		Me.Column4.ReadOnly = True
		'
		'Column5
		'
		resources.ApplyResources(Me.Column5, "Column5")
		Me.Column5.Name = "Column5"
		Me.Column5.ReadOnly = True
		'
		'Column6
		'
		resources.ApplyResources(Me.Column6, "Column6")
		Me.Column6.Name = "Column6"
		Me.Column6.ReadOnly = True
		'
		'Column7
		'
		resources.ApplyResources(Me.Column7, "Column7")
		Me.Column7.Name = "Column7"
		Me.Column7.ReadOnly = True
		'
		'Column8
		'
		resources.ApplyResources(Me.Column8, "Column8")
		Me.Column8.Name = "Column8"
		Me.Column8.ReadOnly = True
		'
		'Column9
		'
		resources.ApplyResources(Me.Column9, "Column9")
		Me.Column9.Name = "Column9"
		Me.Column9.ReadOnly = True
		'
		'Column10
		'
		resources.ApplyResources(Me.Column10, "Column10")
		Me.Column10.Name = "Column10"
		Me.Column10.ReadOnly = True
		'
		'Column11
		'
		resources.ApplyResources(Me.Column11, "Column11")
		Me.Column11.Name = "Column11"
		Me.Column11.ReadOnly = True
		'
		'Column12
		'
		resources.ApplyResources(Me.Column12, "Column12")
		Me.Column12.Name = "Column12"
		Me.Column12.ReadOnly = True
		'
		'Column13
		'
		resources.ApplyResources(Me.Column13, "Column13")
		Me.Column13.Name = "Column13"
		Me.Column13.ReadOnly = True
		'
		'Column14
		'
		resources.ApplyResources(Me.Column14, "Column14")
		Me.Column14.Name = "Column14"
		Me.Column14.ReadOnly = True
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
		Me.SC1.Panel1.Controls.Add(Me.GW_1)
		Me.SC1.Panel1.Controls.Add(Me.GW_3)
		Me.SC1.Panel1.Controls.Add(Me.L)
		Me.SC1.Panel1.Controls.Add(Me.GW_2)
		Me.SC1.Panel1.Controls.Add(Me.mG)
		Me.SC1.Panel1.Controls.Add(Me.mM)
		Me.SC1.Panel1.Controls.Add(Me.vZ)
		Me.SC1.Panel1.Controls.Add(Me.L1)
		Me.SC1.Panel1.Controls.Add(Me.L1T)
		'
		'SC1.Panel2
		'
		Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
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
		'mnuTS
		'
		resources.ApplyResources(Me.mnuTS, "mnuTS")
		Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
		Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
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
		'Muttern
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
		Me.Name = "Muttern"
		CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SC1.Panel1.ResumeLayout(False)
		Me.SC1.Panel2.ResumeLayout(False)
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SC1.ResumeLayout(False)
		Me.mnuTS.ResumeLayout(False)
		Me.mnuTS.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents InfoBild As PictureBox
	Public WithEvents L1T As Label
	Friend WithEvents ImagelistFürListe As ImageList
	Public WithEvents GW_1 As RadioButton
	Public WithEvents GW_2 As RadioButton
	Public WithEvents GW_3 As RadioButton
	Friend WithEvents L2 As DataGridView
	Public WithEvents SC1 As SplitContainer
	Friend WithEvents L As TreeView
	Public WithEvents mnuTS As ToolStrip
	Public WithEvents mnuTsErw As ToolStripButton
	Public WithEvents mnuTsFix As ToolStripButton
	Friend WithEvents mnuTsAus As ToolStripButton
	Friend WithEvents mnuTsHilf As ToolStripButton
	Friend WithEvents mnuTsMin As ToolStripButton
	Friend WithEvents Column1 As DataGridViewTextBoxColumn
	Friend WithEvents Column2 As DataGridViewTextBoxColumn
	Friend WithEvents Column3 As DataGridViewTextBoxColumn
	Friend WithEvents Column4 As DataGridViewTextBoxColumn
	Friend WithEvents Column5 As DataGridViewTextBoxColumn
	Friend WithEvents Column6 As DataGridViewTextBoxColumn
	Friend WithEvents Column7 As DataGridViewTextBoxColumn
	Friend WithEvents Column8 As DataGridViewTextBoxColumn
	Friend WithEvents Column9 As DataGridViewTextBoxColumn
	Friend WithEvents Column10 As DataGridViewTextBoxColumn
	Friend WithEvents Column11 As DataGridViewTextBoxColumn
	Friend WithEvents Column12 As DataGridViewTextBoxColumn
	Friend WithEvents Column13 As DataGridViewTextBoxColumn
	Friend WithEvents Column14 As DataGridViewTextBoxColumn
	Public WithEvents mnuTsOK0 As ToolStripButton
	Public WithEvents mnuTsOK1 As ToolStripButton
	Public WithEvents mnuTsOk2 As ToolStripButton
	Friend WithEvents StatusPanele As Panel
	Friend WithEvents BrowserMGT As Button
	Friend WithEvents ESC As Button
End Class
End Namespace
