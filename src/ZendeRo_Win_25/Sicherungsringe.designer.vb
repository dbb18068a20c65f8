Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sicherungsringe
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sicherungsringe))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.BrowserMGT = New System.Windows.Forms.Button()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.L = New System.Windows.Forms.TreeView()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.L1T = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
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
        Me.ImagelistFürListe.Images.SetKeyName(0, "01_Sicherungsring_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "02_Sicherungsring_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "03_Sicherungsring_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "04_Sicherungsring_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "05_Sicherungsring_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "06_Sicherungsring_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "07_Sicherungsring_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "08_Sicherungsring_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "09_Sicherungsring_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "10_Sicherungsring_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "11_Sicherungsring_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "12_Sicherungsring_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "13_Sicherungsring_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "14_Sicherungsring_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "15_Sicherungsring_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "16_Sicherungsring_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "17_Sicherungsring_02.gif")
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
        Me.SC1.Panel1.Controls.Add(Me.mH)
        Me.SC1.Panel1.Controls.Add(Me.L)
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
        Me.BrowserMGT.BackgroundImage = My.Resources.BrowserGrafik
        Me.BrowserMGT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BrowserMGT.FlatAppearance.BorderSize = 0
        Me.BrowserMGT.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BrowserMGT.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Highlight
        Me.BrowserMGT.Name = "BrowserMGT"
        Me.BrowserMGT.UseVisualStyleBackColor = False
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
        'L
        '
        resources.ApplyResources(Me.L, "L")
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.HideSelection = False
        Me.L.HotTracking = True
        Me.L.ItemHeight = 100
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
        Me.L2.GridColor = System.Drawing.SystemColors.ControlLight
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
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.mnuTsAus
        resources.ApplyResources(Me.mnuTsAus, "mnuTsAus")
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.mnuTsHil
        resources.ApplyResources(Me.mnuTsHilf, "mnuTsHilf")
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.mnuTsMin
        resources.ApplyResources(Me.mnuTsMin, "mnuTsMin")
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.mnuTsFix0
        resources.ApplyResources(Me.mnuTsFix, "mnuTsFix")
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFix.Name = "mnuTsFix"
        '
        'mnuTsErw
        '
        Me.mnuTsErw.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.mnuTsErw0
        resources.ApplyResources(Me.mnuTsErw, "mnuTsErw")
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = My.Resources.mnuTsOK
        resources.ApplyResources(Me.mnuTsOK0, "mnuTsOK0")
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = My.Resources.mnuTsOK1
        resources.ApplyResources(Me.mnuTsOK1, "mnuTsOK1")
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        '
        'mnuTsOk2
        '
        Me.mnuTsOk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTsOk2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOk2.Image = My.Resources.mnuTsOK2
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
        'Sicherungsringe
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
        Me.Name = "Sicherungsringe"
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
    Public WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents ImagelistFürListe As System.Windows.Forms.ImageList
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents L As System.Windows.Forms.TreeView
    Public WithEvents L1T As System.Windows.Forms.Label
    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Friend WithEvents L2 As System.Windows.Forms.DataGridView
    Friend WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mH As System.Windows.Forms.CheckBox
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOk2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusPanele As System.Windows.Forms.Panel
    Friend WithEvents BrowserMGT As System.Windows.Forms.Button
    Friend WithEvents ESC As System.Windows.Forms.Button
End Class
End Namespace
