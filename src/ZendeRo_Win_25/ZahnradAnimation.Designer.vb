Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ZahnradAnimation
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZahnradAnimation))
        Me.L = New System.Windows.Forms.TreeView()
        Me.ImagelistFürBrowser = New System.Windows.Forms.ImageList(Me.components)
        Me.TS_1 = New System.Windows.Forms.ToolStrip()
        Me.TS_HinzuZahnrad = New System.Windows.Forms.ToolStripButton()
        Me.TS_HinzuAmGleichenZahnrad = New System.Windows.Forms.ToolStripButton()
        Me.TS_HinzuAufGleicherWelle = New System.Windows.Forms.ToolStripButton()
        Me.TS_PosLöschen = New System.Windows.Forms.ToolStripButton()
        Me.TS_AllesLöschen = New System.Windows.Forms.ToolStripButton()
        Me.TS_Ausrichten = New System.Windows.Forms.ToolStripButton()
        Me.TS_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.TS_Sichern = New System.Windows.Forms.ToolStripButton()
        Me.TS_Info = New System.Windows.Forms.ToolStripLabel()
        Me.TS_2 = New System.Windows.Forms.ToolStrip()
        Me.TS_AnStart = New System.Windows.Forms.ToolStripButton()
        Me.TS_RichtungLinks = New System.Windows.Forms.ToolStripButton()
        Me.TS_Schrittweite = New System.Windows.Forms.ToolStripComboBox()
        Me.TS_Pause = New System.Windows.Forms.ToolStripComboBox()
        Me.TS_3dAbUpdate = New System.Windows.Forms.ToolStripButton()
        Me.TS_MittellinieEinAus = New System.Windows.Forms.ToolStripButton()
        Me.TS_HilfslineEinAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuPB = New System.Windows.Forms.ToolStripProgressBar()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.TS_1.SuspendLayout()
        Me.TS_2.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'L
        '
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.FullRowSelect = True
        Me.L.HideSelection = False
        Me.L.ImageIndex = 0
        Me.L.ImageList = Me.ImagelistFürBrowser
        Me.L.Indent = 5
        Me.L.ItemHeight = 30
        Me.L.LineColor = System.Drawing.Color.Gray
        Me.L.Location = New System.Drawing.Point(0, 65)
        Me.L.Name = "L"
        Me.L.SelectedImageIndex = 0
        Me.L.ShowNodeToolTips = True
        Me.L.ShowPlusMinus = False
        Me.L.ShowRootLines = False
        Me.L.Size = New System.Drawing.Size(243, 108)
        Me.L.TabIndex = 80
        '
        'ImagelistFürBrowser
        '
        Me.ImagelistFürBrowser.ImageStream = CType(resources.GetObject("ImagelistFürBrowser.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürBrowser.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürBrowser.Images.SetKeyName(0, "00_Liste.bmp")
        Me.ImagelistFürBrowser.Images.SetKeyName(1, "01_Start.bmp")
        Me.ImagelistFürBrowser.Images.SetKeyName(2, "02_Antrieb.bmp")
        Me.ImagelistFürBrowser.Images.SetKeyName(3, "03_Achse.bmp")
        Me.ImagelistFürBrowser.Images.SetKeyName(4, "04_Mehrfach.bmp")
        '
        'TS_1
        '
        Me.TS_1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TS_1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS_1.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.TS_1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_HinzuZahnrad, Me.TS_HinzuAmGleichenZahnrad, Me.TS_HinzuAufGleicherWelle, Me.TS_PosLöschen, Me.TS_AllesLöschen, Me.TS_Ausrichten, Me.TS_Öffnen, Me.TS_Sichern, Me.TS_Info})
        Me.TS_1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.TS_1.Location = New System.Drawing.Point(0, 0)
        Me.TS_1.Name = "TS_1"
        Me.TS_1.Size = New System.Drawing.Size(243, 65)
        Me.TS_1.Stretch = True
        Me.TS_1.TabIndex = 76
        '
        'TS_HinzuZahnrad
        '
        Me.TS_HinzuZahnrad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_HinzuZahnrad.Image = My.Resources.Resources._01_Antrieb
        Me.TS_HinzuZahnrad.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_HinzuZahnrad.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_HinzuZahnrad.Name = "TS_HinzuZahnrad"
        Me.TS_HinzuZahnrad.Size = New System.Drawing.Size(29, 29)
        '
        'TS_HinzuAmGleichenZahnrad
        '
        Me.TS_HinzuAmGleichenZahnrad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_HinzuAmGleichenZahnrad.Image = CType(resources.GetObject("TS_HinzuAmGleichenZahnrad.Image"), System.Drawing.Image)
        Me.TS_HinzuAmGleichenZahnrad.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_HinzuAmGleichenZahnrad.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_HinzuAmGleichenZahnrad.Name = "TS_HinzuAmGleichenZahnrad"
        Me.TS_HinzuAmGleichenZahnrad.Size = New System.Drawing.Size(29, 29)
        '
        'TS_HinzuAufGleicherWelle
        '
        Me.TS_HinzuAufGleicherWelle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_HinzuAufGleicherWelle.Image = My.Resources.Resources._02_Achse
        Me.TS_HinzuAufGleicherWelle.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_HinzuAufGleicherWelle.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_HinzuAufGleicherWelle.Name = "TS_HinzuAufGleicherWelle"
        Me.TS_HinzuAufGleicherWelle.Size = New System.Drawing.Size(29, 29)
        '
        'TS_PosLöschen
        '
        Me.TS_PosLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_PosLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.TS_PosLöschen.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_PosLöschen.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_PosLöschen.Name = "TS_PosLöschen"
        Me.TS_PosLöschen.Size = New System.Drawing.Size(29, 29)
        Me.TS_PosLöschen.Text = "TS_ZeileLöschen"
        '
        'TS_AllesLöschen
        '
        Me.TS_AllesLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_AllesLöschen.Image = My.Resources.Resources.mnuPV_loeschen
        Me.TS_AllesLöschen.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_AllesLöschen.Name = "TS_AllesLöschen"
        Me.TS_AllesLöschen.Size = New System.Drawing.Size(29, 29)
        Me.TS_AllesLöschen.Text = "TS_AllesLöschen"
        '
        'TS_Ausrichten
        '
        Me.TS_Ausrichten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_Ausrichten.Image = CType(resources.GetObject("TS_Ausrichten.Image"), System.Drawing.Image)
        Me.TS_Ausrichten.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_Ausrichten.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_Ausrichten.Name = "TS_Ausrichten"
        Me.TS_Ausrichten.Size = New System.Drawing.Size(29, 29)
        Me.TS_Ausrichten.Text = "TS_Ausrichten"
        '
        'TS_Öffnen
        '
        Me.TS_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_Öffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.TS_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_Öffnen.Name = "TS_Öffnen"
        Me.TS_Öffnen.Size = New System.Drawing.Size(29, 29)
        '
        'TS_Sichern
        '
        Me.TS_Sichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_Sichern.Image = My.Resources.Resources.mnuTsSpeichern
        Me.TS_Sichern.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_Sichern.Name = "TS_Sichern"
        Me.TS_Sichern.Size = New System.Drawing.Size(29, 29)
        '
        'TS_Info
        '
        Me.TS_Info.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TS_Info.ForeColor = System.Drawing.Color.Blue
        Me.TS_Info.Name = "TS_Info"
        Me.TS_Info.Padding = New System.Windows.Forms.Padding(5)
        Me.TS_Info.Size = New System.Drawing.Size(63, 27)
        Me.TS_Info.Text = "TS_Info"
        '
        'TS_2
        '
        Me.TS_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TS_2.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TS_2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TS_2.ImageScalingSize = New System.Drawing.Size(25, 25)
        Me.TS_2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_AnStart, Me.TS_RichtungLinks, Me.TS_Schrittweite, Me.TS_Pause, Me.TS_3dAbUpdate, Me.TS_MittellinieEinAus, Me.TS_HilfslineEinAus})
        Me.TS_2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.TS_2.Location = New System.Drawing.Point(0, 173)
        Me.TS_2.Name = "TS_2"
        Me.TS_2.Size = New System.Drawing.Size(243, 56)
        Me.TS_2.Stretch = True
        Me.TS_2.TabIndex = 77
        '
        'TS_AnStart
        '
        Me.TS_AnStart.CheckOnClick = True
        Me.TS_AnStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_AnStart.Image = My.Resources.Resources.mnuTsStart
        Me.TS_AnStart.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_AnStart.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_AnStart.Name = "TS_AnStart"
        Me.TS_AnStart.Size = New System.Drawing.Size(29, 29)
        '
        'TS_RichtungLinks
        '
        Me.TS_RichtungLinks.CheckOnClick = True
        Me.TS_RichtungLinks.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_RichtungLinks.Image = My.Resources.Resources.Ts_ZahnLinks
        Me.TS_RichtungLinks.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_RichtungLinks.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_RichtungLinks.Name = "TS_RichtungLinks"
        Me.TS_RichtungLinks.Size = New System.Drawing.Size(29, 29)
        '
        'TS_Schrittweite
        '
        Me.TS_Schrittweite.AutoSize = False
        Me.TS_Schrittweite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TS_Schrittweite.DropDownWidth = 50
        Me.TS_Schrittweite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TS_Schrittweite.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_Schrittweite.MaxDropDownItems = 20
        Me.TS_Schrittweite.Name = "TS_Schrittweite"
        Me.TS_Schrittweite.Size = New System.Drawing.Size(50, 23)
        '
        'TS_Pause
        '
        Me.TS_Pause.AutoSize = False
        Me.TS_Pause.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TS_Pause.DropDownWidth = 50
        Me.TS_Pause.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TS_Pause.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_Pause.MaxDropDownItems = 20
        Me.TS_Pause.Name = "TS_Pause"
        Me.TS_Pause.Size = New System.Drawing.Size(50, 23)
        '
        'TS_3dAbUpdate
        '
        Me.TS_3dAbUpdate.CheckOnClick = True
        Me.TS_3dAbUpdate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TS_3dAbUpdate.Image = My.Resources.Resources.Ts_Zahn3DAbhängikeit
        Me.TS_3dAbUpdate.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_3dAbUpdate.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_3dAbUpdate.Name = "TS_3dAbUpdate"
        Me.TS_3dAbUpdate.Size = New System.Drawing.Size(29, 29)
        '
        'TS_MittellinieEinAus
        '
        Me.TS_MittellinieEinAus.CheckOnClick = True
        Me.TS_MittellinieEinAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TS_MittellinieEinAus.ForeColor = System.Drawing.Color.Red
        Me.TS_MittellinieEinAus.Image = My.Resources.Resources.Ts_Zahn3DAbhängikeit
        Me.TS_MittellinieEinAus.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_MittellinieEinAus.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_MittellinieEinAus.Name = "TS_MittellinieEinAus"
        Me.TS_MittellinieEinAus.Size = New System.Drawing.Size(73, 19)
        Me.TS_MittellinieEinAus.Text = "▬ ● ▬ ● ▬"
        '
        'TS_HilfslineEinAus
        '
        Me.TS_HilfslineEinAus.CheckOnClick = True
        Me.TS_HilfslineEinAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TS_HilfslineEinAus.ForeColor = System.Drawing.Color.Magenta
        Me.TS_HilfslineEinAus.Image = My.Resources.Resources.Ts_Zahn3DAbhängikeit
        Me.TS_HilfslineEinAus.ImageTransparentColor = System.Drawing.Color.White
        Me.TS_HilfslineEinAus.Margin = New System.Windows.Forms.Padding(2)
        Me.TS_HilfslineEinAus.Name = "TS_HilfslineEinAus"
        Me.TS_HilfslineEinAus.Size = New System.Drawing.Size(71, 19)
        Me.TS_HilfslineEinAus.Text = "▬▬▬▬▬"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuPB, Me.mnuTsFix})
        Me.mnuTS.Location = New System.Drawing.Point(0, 229)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(243, 42)
        Me.mnuTS.Stretch = True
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
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 32)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 32)
        '
        'mnuPB
        '
        Me.mnuPB.AutoSize = False
        Me.mnuPB.BackColor = System.Drawing.Color.White
        Me.mnuPB.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mnuPB.Maximum = 20
        Me.mnuPB.Name = "mnuPB"
        Me.mnuPB.Size = New System.Drawing.Size(100, 12)
        Me.mnuPB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.mnuPB.Visible = False
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 32)
        Me.mnuTsFix.Visible = False
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(0, 170)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(243, 3)
        Me.StatusPanele.TabIndex = 83
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 84
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'ZahnradAnimation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(243, 271)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.L)
        Me.Controls.Add(Me.TS_2)
        Me.Controls.Add(Me.mnuTS)
        Me.Controls.Add(Me.TS_1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(200, 250)
        Me.Name = "ZahnradAnimation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ZahnradAnimation"
        Me.TopMost = True
        Me.TS_1.ResumeLayout(False)
        Me.TS_1.PerformLayout()
        Me.TS_2.ResumeLayout(False)
        Me.TS_2.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents L As TreeView
    Friend WithEvents ImagelistFürBrowser As ImageList
    Public WithEvents TS_1 As ToolStrip
    Friend WithEvents TS_Ausrichten As ToolStripButton
    Friend WithEvents TS_PosLöschen As ToolStripButton
    Friend WithEvents TS_AllesLöschen As ToolStripButton
    Friend WithEvents TS_HinzuZahnrad As ToolStripButton
    Friend WithEvents TS_HinzuAufGleicherWelle As ToolStripButton
    Friend WithEvents TS_HinzuAmGleichenZahnrad As ToolStripButton
    Friend WithEvents TS_Öffnen As ToolStripButton
    Friend WithEvents TS_Sichern As ToolStripButton
    Public WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Public WithEvents TS_2 As ToolStrip
    Friend WithEvents TS_AnStart As ToolStripButton
    Friend WithEvents TS_Pause As ToolStripComboBox
    Friend WithEvents TS_Schrittweite As ToolStripComboBox
    Friend WithEvents TS_RichtungLinks As ToolStripButton
    Friend WithEvents TS_3dAbUpdate As ToolStripButton
    Friend WithEvents mnuPB As ToolStripProgressBar
    Friend WithEvents TS_Info As ToolStripLabel
    Friend WithEvents TS_MittellinieEinAus As ToolStripButton
    Friend WithEvents TS_HilfslineEinAus As ToolStripButton
    Friend WithEvents StatusPanele As Panel
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
