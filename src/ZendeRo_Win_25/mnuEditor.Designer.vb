Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mnuEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mnuEditor))
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuSichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuFormat = New System.Windows.Forms.ToolStripButton()
        Me.mnuTabMinus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTabPlus = New System.Windows.Forms.ToolStripButton()
        Me.MnuWeiterSuchen = New System.Windows.Forms.ToolStripButton()
        Me.MnuSuchText = New System.Windows.Forms.ToolStripTextBox()
        Me.MnuNeu = New System.Windows.Forms.ToolStripButton()
        Me.MnuDateinamen = New System.Windows.Forms.ToolStripTextBox()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.EditText = New System.Windows.Forms.RichTextBox()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSichern, Me.mnuFormat, Me.mnuTabMinus, Me.mnuTabPlus, Me.MnuWeiterSuchen, Me.MnuSuchText, Me.MnuNeu, Me.MnuDateinamen, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsFix})
        Me.mnuTS.Location = New System.Drawing.Point(1, 317)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(682, 43)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 5
        '
        'mnuSichern
        '
        Me.mnuSichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuSichern.Image = CType(resources.GetObject("mnuSichern.Image"), System.Drawing.Image)
        Me.mnuSichern.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuSichern.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuSichern.Name = "mnuSichern"
        Me.mnuSichern.Size = New System.Drawing.Size(28, 29)
        Me.mnuSichern.Text = "mnuSichern"
        '
        'mnuFormat
        '
        Me.mnuFormat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuFormat.Image = CType(resources.GetObject("mnuFormat.Image"), System.Drawing.Image)
        Me.mnuFormat.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuFormat.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuFormat.Name = "mnuFormat"
        Me.mnuFormat.Size = New System.Drawing.Size(28, 29)
        Me.mnuFormat.Text = "mnuFormat"
        '
        'mnuTabMinus
        '
        Me.mnuTabMinus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTabMinus.Image = CType(resources.GetObject("mnuTabMinus.Image"), System.Drawing.Image)
        Me.mnuTabMinus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTabMinus.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTabMinus.Name = "mnuTabMinus"
        Me.mnuTabMinus.Size = New System.Drawing.Size(28, 29)
        Me.mnuTabMinus.Text = "mnuTabMinus"
        '
        'mnuTabPlus
        '
        Me.mnuTabPlus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTabPlus.Image = CType(resources.GetObject("mnuTabPlus.Image"), System.Drawing.Image)
        Me.mnuTabPlus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTabPlus.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTabPlus.Name = "mnuTabPlus"
        Me.mnuTabPlus.Size = New System.Drawing.Size(28, 29)
        Me.mnuTabPlus.Text = "mnuTabPlus"
        '
        'MnuWeiterSuchen
        '
        Me.MnuWeiterSuchen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MnuWeiterSuchen.Image = CType(resources.GetObject("MnuWeiterSuchen.Image"), System.Drawing.Image)
        Me.MnuWeiterSuchen.ImageTransparentColor = System.Drawing.Color.White
        Me.MnuWeiterSuchen.Margin = New System.Windows.Forms.Padding(20, 5, 0, 5)
        Me.MnuWeiterSuchen.Name = "MnuWeiterSuchen"
        Me.MnuWeiterSuchen.Size = New System.Drawing.Size(28, 29)
        Me.MnuWeiterSuchen.Text = "MnuWeiterSuchen"
        '
        'MnuSuchText
        '
        Me.MnuSuchText.AutoSize = False
        Me.MnuSuchText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MnuSuchText.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuSuchText.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.MnuSuchText.Name = "MnuSuchText"
        Me.MnuSuchText.Size = New System.Drawing.Size(200, 29)
        '
        'MnuNeu
        '
        Me.MnuNeu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MnuNeu.Image = My.Resources.Resources.mnuPV_neu
        Me.MnuNeu.ImageTransparentColor = System.Drawing.Color.White
        Me.MnuNeu.Margin = New System.Windows.Forms.Padding(20, 5, 0, 5)
        Me.MnuNeu.Name = "MnuNeu"
        Me.MnuNeu.Size = New System.Drawing.Size(28, 29)
        Me.MnuNeu.Text = "mnuSichern"
        '
        'MnuDateinamen
        '
        Me.MnuDateinamen.AutoSize = False
        Me.MnuDateinamen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MnuDateinamen.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MnuDateinamen.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.MnuDateinamen.Name = "MnuDateinamen"
        Me.MnuDateinamen.Size = New System.Drawing.Size(200, 29)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 29)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        Me.mnuTsHilf.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 29)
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
        Me.mnuTsFix.Size = New System.Drawing.Size(28, 28)
        Me.mnuTsFix.Visible = False
        '
        'EditText
        '
        Me.EditText.AcceptsTab = True
        Me.EditText.AutoWordSelection = True
        Me.EditText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EditText.DetectUrls = False
        Me.EditText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditText.EnableAutoDragDrop = True
        Me.EditText.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditText.HideSelection = False
        Me.EditText.Location = New System.Drawing.Point(1, 1)
        Me.EditText.Name = "EditText"
        Me.EditText.ShowSelectionMargin = True
        Me.EditText.Size = New System.Drawing.Size(682, 313)
        Me.EditText.TabIndex = 6
        Me.EditText.TabStop = False
        Me.EditText.Text = ""
        Me.EditText.WordWrap = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 314)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(682, 3)
        Me.Panel4.TabIndex = 152
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 153
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'mnuEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(684, 361)
        Me.Controls.Add(Me.EditText)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(700, 400)
        Me.Name = "mnuEditor"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "mnuEditor"
        Me.TopMost = True
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents EditText As RichTextBox
    Friend WithEvents mnuSichern As ToolStripButton
    Friend WithEvents mnuFormat As ToolStripButton
    Friend WithEvents mnuTabPlus As ToolStripButton
    Friend WithEvents mnuTabMinus As ToolStripButton
    Friend WithEvents MnuSuchText As ToolStripTextBox
    Friend WithEvents MnuWeiterSuchen As ToolStripButton
    Friend WithEvents MnuNeu As ToolStripButton
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Friend WithEvents MnuDateinamen As ToolStripTextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ESC As Button
    Public WithEvents mnuTsFix As ToolStripButton
End Class
End Namespace
