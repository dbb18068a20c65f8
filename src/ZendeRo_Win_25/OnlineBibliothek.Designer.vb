Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnlineBibliothek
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OnlineBibliothek))
        Me.L = New System.Windows.Forms.TreeView()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.PanelA = New System.Windows.Forms.TableLayoutPanel()
        Me.AL = New System.Windows.Forms.Button()
        Me.AW = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.OnlineAnzeige = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
        Me.OnlineTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelA.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'L
        '
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.CheckBoxes = True
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.HotTracking = True
        Me.L.Location = New System.Drawing.Point(5, 5)
        Me.L.Margin = New System.Windows.Forms.Padding(0)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(312, 277)
        Me.L.TabIndex = 72
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Panel2)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L)
        Me.SC1.Panel2.Controls.Add(Me.PanelA)
        Me.SC1.Panel2.Margin = New System.Windows.Forms.Padding(3)
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SC1.Size = New System.Drawing.Size(594, 320)
        Me.SC1.SplitterDistance = 268
        Me.SC1.TabIndex = 73
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.InfoBild)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(268, 320)
        Me.Panel2.TabIndex = 78
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.InfoBild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(268, 320)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 71
        Me.InfoBild.TabStop = False
        '
        'PanelA
        '
        Me.PanelA.ColumnCount = 2
        Me.PanelA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PanelA.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PanelA.Controls.Add(Me.AL, 1, 0)
        Me.PanelA.Controls.Add(Me.AW, 0, 0)
        Me.PanelA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelA.Location = New System.Drawing.Point(5, 282)
        Me.PanelA.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelA.Name = "PanelA"
        Me.PanelA.RowCount = 1
        Me.PanelA.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.PanelA.Size = New System.Drawing.Size(312, 33)
        Me.PanelA.TabIndex = 75
        '
        'AL
        '
        Me.AL.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AL.Location = New System.Drawing.Point(161, 5)
        Me.AL.Margin = New System.Windows.Forms.Padding(5)
        Me.AL.Name = "AL"
        Me.AL.Size = New System.Drawing.Size(146, 23)
        Me.AL.TabIndex = 74
        Me.AL.TabStop = False
        Me.AL.Text = "AL"
        Me.AL.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.AL.UseVisualStyleBackColor = False
        '
        'AW
        '
        Me.AW.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AW.Location = New System.Drawing.Point(5, 5)
        Me.AW.Margin = New System.Windows.Forms.Padding(5)
        Me.AW.Name = "AW"
        Me.AW.Size = New System.Drawing.Size(146, 23)
        Me.AW.TabIndex = 73
        Me.AW.TabStop = False
        Me.AW.Text = "AW"
        Me.AW.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.AW.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.OnlineAnzeige, Me.mnuTsOK0, Me.mnuTsFix, Me.mnuTsFehler, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(0, 320)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(594, 42)
        Me.mnuTS.TabIndex = 75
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
        'OnlineAnzeige
        '
        Me.OnlineAnzeige.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.OnlineAnzeige.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OnlineAnzeige.Image = My.Resources.Resources.online_OFF
        Me.OnlineAnzeige.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OnlineAnzeige.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.OnlineAnzeige.Name = "OnlineAnzeige"
        Me.OnlineAnzeige.Size = New System.Drawing.Size(23, 28)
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
        Me.mnuTsFix.Visible = False
        '
        'mnuTsFehler
        '
        Me.mnuTsFehler.ForeColor = System.Drawing.Color.Red
        Me.mnuTsFehler.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFehler.Name = "mnuTsFehler"
        Me.mnuTsFehler.Size = New System.Drawing.Size(74, 28)
        Me.mnuTsFehler.Text = "mnuTsFehler"
        '
        'OnlineTimer
        '
        Me.OnlineTimer.Interval = 5000
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 317)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(594, 3)
        Me.Panel4.TabIndex = 169
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 170
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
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
        'OnlineBibliothek
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(594, 362)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OnlineBibliothek"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "OnlineBibliothek"
        Me.TopMost = True
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelA.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfoBild As PictureBox
    Friend WithEvents L As TreeView
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents AW As Button
    Public WithEvents TT As ToolTip
    Public WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents OnlineAnzeige As ToolStripButton
    Friend WithEvents OnlineTimer As Timer
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PanelA As TableLayoutPanel
    Friend WithEvents AL As Button
    Friend WithEvents Panel4 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Friend WithEvents ESC As Button
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsFehler As ToolStripLabel
    Friend WithEvents mnuStVideo As ToolStripButton
End Class
End Namespace
