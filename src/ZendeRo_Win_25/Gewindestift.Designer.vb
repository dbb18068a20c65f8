Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gewindestift
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents L As System.Windows.Forms.TreeView
	Public WithEvents L1T As System.Windows.Forms.Label
	Public WithEvents GW_1 As System.Windows.Forms.RadioButton
	Public WithEvents L3T As System.Windows.Forms.Label
	Public WithEvents GW_2 As System.Windows.Forms.RadioButton
	Public WithEvents L1 As System.Windows.Forms.ComboBox
	Public WithEvents L3 As System.Windows.Forms.ComboBox
    Friend WithEvents L2 As System.Windows.Forms.DataGridView
    Friend WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Public WithEvents mG As System.Windows.Forms.CheckBox
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mH As System.Windows.Forms.CheckBox
    Friend WithEvents ImagelistFürListe As System.Windows.Forms.ImageList
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOk2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusPanele As System.Windows.Forms.Panel
    Friend WithEvents BrowserMGT As System.Windows.Forms.Button
    Friend WithEvents ESC As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gewindestift))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.GW_1 = New System.Windows.Forms.RadioButton()
        Me.GW_2 = New System.Windows.Forms.RadioButton()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.L3 = New System.Windows.Forms.ComboBox()
        Me.L = New System.Windows.Forms.TreeView()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.mG = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.L1T = New System.Windows.Forms.Label()
        Me.L3T = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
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
        Me.SC1.Panel1.Controls.Add(Me.GW_2)
        Me.SC1.Panel1.Controls.Add(Me.mH)
        Me.SC1.Panel1.Controls.Add(Me.L3)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        Me.SC1.Panel1.Controls.Add(Me.mG)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.L1T)
        Me.SC1.Panel1.Controls.Add(Me.L3T)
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
        'mH
        '
        resources.ApplyResources(Me.mH, "mH")
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.Name = "mH"
        Me.mH.TabStop = False
        Me.mH.UseVisualStyleBackColor = False
        '
        'L3
        '
        resources.ApplyResources(Me.L3, "L3")
        Me.L3.BackColor = System.Drawing.SystemColors.Window
        Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L3.Name = "L3"
        '
        'L
        '
        resources.ApplyResources(Me.L, "L")
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.HideSelection = False
        Me.L.HotTracking = True
        Me.L.ItemHeight = 50
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Name = "L"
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
        'mG
        '
        resources.ApplyResources(Me.mG, "mG")
        Me.mG.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mG.Name = "mG"
        Me.mG.TabStop = False
        Me.mG.UseVisualStyleBackColor = False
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
        'L1
        '
        resources.ApplyResources(Me.L1, "L1")
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.Name = "L1"
        '
        'L1T
        '
        resources.ApplyResources(Me.L1T, "L1T")
        Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1T.Name = "L1T"
        '
        'L3T
        '
        resources.ApplyResources(Me.L3T, "L3T")
        Me.L3T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L3T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L3T.Name = "L3T"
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
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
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
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.InfoBild, "InfoBild")
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        resources.ApplyResources(Me.mnuTS, "mnuTS")
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK1, Me.mnuTsOk2})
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
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        resources.ApplyResources(Me.mnuTsOK0, "mnuTsOK0")
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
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
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00_4026_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01_4027_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02_4028_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03_4029_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04_4026_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05_4027_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06_4028_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "07_4029_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "08_4026_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "09_4027_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "10_4028_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "11_4029_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "12_4026_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "13_4027_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "14_4028_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "15_4029_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "16_4766_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "17_7434_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(18, "18_7435_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(19, "19_7436_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(20, "20_4766_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(21, "21_7434_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(22, "22_7435_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(23, "23_7436_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(24, "24_4766_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(25, "25_7434_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(26, "26_7435_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(27, "27_7436_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(28, "28_4766_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(29, "29_7434_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(30, "30_7435_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(31, "31_7436_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(32, "32_3242_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(33, "33_3242_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(34, "34_3242_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(35, "35_3242_4.gif")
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
        'Gewindestift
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
        Me.Name = "Gewindestift"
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
#End Region
End Class
End Namespace
