Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Rändel3D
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rändel3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.gf = New System.Windows.Forms.CheckBox()
        Me.Messen_5 = New System.Windows.Forms.Button()
        Me.Messen_4 = New System.Windows.Forms.Button()
        Me.F2 = New System.Windows.Forms.NumericUpDown()
        Me.F1 = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Messen_3 = New System.Windows.Forms.Button()
        Me.B = New System.Windows.Forms.NumericUpDown()
        Me.BT = New System.Windows.Forms.Label()
        Me.Messen_2 = New System.Windows.Forms.Button()
        Me.d2 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_1 = New System.Windows.Forms.Button()
        Me.d1 = New System.Windows.Forms.NumericUpDown()
        Me.d1T = New System.Windows.Forms.Label()
        Me.d2T = New System.Windows.Forms.Label()
        Me.L = New System.Windows.Forms.ComboBox()
        Me.LT = New System.Windows.Forms.Label()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.AZ3 = New System.Windows.Forms.Label()
        Me.AZ1 = New System.Windows.Forms.Label()
        Me.PanelOp = New System.Windows.Forms.Panel()
        Me.De = New System.Windows.Forms.NumericUpDown()
        Me.DezAnzeigeT = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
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
        CType(Me.B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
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
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.gf)
        Me.SC1.Panel1.Controls.Add(Me.Messen_5)
        Me.SC1.Panel1.Controls.Add(Me.Messen_4)
        Me.SC1.Panel1.Controls.Add(Me.F2)
        Me.SC1.Panel1.Controls.Add(Me.F1)
        Me.SC1.Panel1.Controls.Add(Me.Label52)
        Me.SC1.Panel1.Controls.Add(Me.Label53)
        Me.SC1.Panel1.Controls.Add(Me.Messen_3)
        Me.SC1.Panel1.Controls.Add(Me.B)
        Me.SC1.Panel1.Controls.Add(Me.BT)
        Me.SC1.Panel1.Controls.Add(Me.Messen_2)
        Me.SC1.Panel1.Controls.Add(Me.d2)
        Me.SC1.Panel1.Controls.Add(Me.Messen_1)
        Me.SC1.Panel1.Controls.Add(Me.d1)
        Me.SC1.Panel1.Controls.Add(Me.d1T)
        Me.SC1.Panel1.Controls.Add(Me.d2T)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.LT)
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.AZ3)
        Me.SC1.Panel2.Controls.Add(Me.AZ1)
        Me.SC1.Panel2.Controls.Add(Me.PanelOp)
        Me.SC1.Size = New System.Drawing.Size(686, 414)
        Me.SC1.SplitterDistance = 340
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 83
        '
        'gf
        '
        Me.gf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gf.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gf.Location = New System.Drawing.Point(247, 344)
        Me.gf.Margin = New System.Windows.Forms.Padding(1)
        Me.gf.Name = "gf"
        Me.gf.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.gf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gf.Size = New System.Drawing.Size(87, 18)
        Me.gf.TabIndex = 104
        Me.gf.TabStop = False
        Me.gf.Text = "Nur für einfügen notwendig"
        Me.gf.UseVisualStyleBackColor = False
        Me.gf.Visible = False
        '
        'Messen_5
        '
        Me.Messen_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_5.BackgroundImage = CType(resources.GetObject("Messen_5.BackgroundImage"), System.Drawing.Image)
        Me.Messen_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_5.Image = CType(resources.GetObject("Messen_5.Image"), System.Drawing.Image)
        Me.Messen_5.Location = New System.Drawing.Point(318, 305)
        Me.Messen_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_5.Name = "Messen_5"
        Me.Messen_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_5.Size = New System.Drawing.Size(16, 16)
        Me.Messen_5.TabIndex = 103
        Me.Messen_5.TabStop = False
        Me.Messen_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_5.UseVisualStyleBackColor = False
        '
        'Messen_4
        '
        Me.Messen_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_4.BackgroundImage = CType(resources.GetObject("Messen_4.BackgroundImage"), System.Drawing.Image)
        Me.Messen_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_4.Image = CType(resources.GetObject("Messen_4.Image"), System.Drawing.Image)
        Me.Messen_4.Location = New System.Drawing.Point(318, 281)
        Me.Messen_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_4.Name = "Messen_4"
        Me.Messen_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_4.Size = New System.Drawing.Size(16, 16)
        Me.Messen_4.TabIndex = 102
        Me.Messen_4.TabStop = False
        Me.Messen_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_4.UseVisualStyleBackColor = False
        '
        'F2
        '
        Me.F2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F2.DecimalPlaces = 2
        Me.F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.F2.Location = New System.Drawing.Point(195, 305)
        Me.F2.Margin = New System.Windows.Forms.Padding(0)
        Me.F2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(108, 16)
        Me.F2.TabIndex = 100
        Me.F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'F1
        '
        Me.F1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F1.DecimalPlaces = 2
        Me.F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.F1.Location = New System.Drawing.Point(195, 281)
        Me.F1.Margin = New System.Windows.Forms.Padding(0)
        Me.F1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(108, 16)
        Me.F1.TabIndex = 98
        Me.F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label52
        '
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Location = New System.Drawing.Point(6, 305)
        Me.Label52.Name = "Label52"
        Me.Label52.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(328, 16)
        Me.Label52.TabIndex = 101
        Me.Label52.Text = "F2  x45°"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Location = New System.Drawing.Point(6, 281)
        Me.Label53.Name = "Label53"
        Me.Label53.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(328, 16)
        Me.Label53.TabIndex = 99
        Me.Label53.Text = "F1  x45°"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Messen_3
        '
        Me.Messen_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_3.BackgroundImage = CType(resources.GetObject("Messen_3.BackgroundImage"), System.Drawing.Image)
        Me.Messen_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_3.Image = CType(resources.GetObject("Messen_3.Image"), System.Drawing.Image)
        Me.Messen_3.Location = New System.Drawing.Point(318, 256)
        Me.Messen_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_3.Name = "Messen_3"
        Me.Messen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_3.Size = New System.Drawing.Size(16, 16)
        Me.Messen_3.TabIndex = 96
        Me.Messen_3.TabStop = False
        Me.Messen_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_3.UseVisualStyleBackColor = False
        '
        'B
        '
        Me.B.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.B.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B.DecimalPlaces = 2
        Me.B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B.Location = New System.Drawing.Point(195, 256)
        Me.B.Margin = New System.Windows.Forms.Padding(0)
        Me.B.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.B.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.B.Name = "B"
        Me.B.Size = New System.Drawing.Size(108, 16)
        Me.B.TabIndex = 95
        Me.B.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.B.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'BT
        '
        Me.BT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BT.Location = New System.Drawing.Point(6, 256)
        Me.BT.Name = "BT"
        Me.BT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BT.Size = New System.Drawing.Size(328, 16)
        Me.BT.TabIndex = 94
        Me.BT.Text = "BT"
        Me.BT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Messen_2
        '
        Me.Messen_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_2.BackgroundImage = CType(resources.GetObject("Messen_2.BackgroundImage"), System.Drawing.Image)
        Me.Messen_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_2.Image = CType(resources.GetObject("Messen_2.Image"), System.Drawing.Image)
        Me.Messen_2.Location = New System.Drawing.Point(318, 232)
        Me.Messen_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_2.Name = "Messen_2"
        Me.Messen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_2.Size = New System.Drawing.Size(16, 16)
        Me.Messen_2.TabIndex = 93
        Me.Messen_2.TabStop = False
        Me.Messen_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_2.UseVisualStyleBackColor = False
        '
        'd2
        '
        Me.d2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.d2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.d2.DecimalPlaces = 2
        Me.d2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d2.Location = New System.Drawing.Point(195, 232)
        Me.d2.Margin = New System.Windows.Forms.Padding(0)
        Me.d2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.d2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.d2.Name = "d2"
        Me.d2.Size = New System.Drawing.Size(108, 16)
        Me.d2.TabIndex = 92
        Me.d2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.d2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Messen_1
        '
        Me.Messen_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_1.BackgroundImage = CType(resources.GetObject("Messen_1.BackgroundImage"), System.Drawing.Image)
        Me.Messen_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_1.Image = CType(resources.GetObject("Messen_1.Image"), System.Drawing.Image)
        Me.Messen_1.Location = New System.Drawing.Point(318, 208)
        Me.Messen_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_1.Name = "Messen_1"
        Me.Messen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_1.Size = New System.Drawing.Size(16, 16)
        Me.Messen_1.TabIndex = 89
        Me.Messen_1.TabStop = False
        Me.Messen_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_1.UseVisualStyleBackColor = False
        '
        'd1
        '
        Me.d1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.d1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.d1.DecimalPlaces = 2
        Me.d1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d1.Location = New System.Drawing.Point(195, 208)
        Me.d1.Margin = New System.Windows.Forms.Padding(0)
        Me.d1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.d1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.d1.Name = "d1"
        Me.d1.Size = New System.Drawing.Size(108, 16)
        Me.d1.TabIndex = 90
        Me.d1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.d1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'd1T
        '
        Me.d1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.d1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.d1T.Location = New System.Drawing.Point(6, 208)
        Me.d1T.Name = "d1T"
        Me.d1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.d1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.d1T.Size = New System.Drawing.Size(328, 16)
        Me.d1T.TabIndex = 87
        Me.d1T.Text = "d1"
        Me.d1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'd2T
        '
        Me.d2T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.d2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.d2T.Location = New System.Drawing.Point(6, 232)
        Me.d2T.Name = "d2T"
        Me.d2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.d2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.d2T.Size = New System.Drawing.Size(328, 16)
        Me.d2T.TabIndex = 88
        Me.d2T.Text = "d2"
        Me.d2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L
        '
        Me.L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L.BackColor = System.Drawing.SystemColors.Window
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L.Items.AddRange(New Object() {"L1"})
        Me.L.Location = New System.Drawing.Point(195, 179)
        Me.L.MaxDropDownItems = 15
        Me.L.Name = "L"
        Me.L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L.Size = New System.Drawing.Size(139, 21)
        Me.L.TabIndex = 85
        '
        'LT
        '
        Me.LT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LT.Location = New System.Drawing.Point(6, 179)
        Me.LT.Margin = New System.Windows.Forms.Padding(0)
        Me.LT.Name = "LT"
        Me.LT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LT.Size = New System.Drawing.Size(328, 21)
        Me.LT.TabIndex = 86
        Me.LT.Text = "LT"
        Me.LT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(6, 364)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(328, 18)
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
        Me.Ma.Location = New System.Drawing.Point(6, 388)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(328, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 80)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(340, 169)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Rändeln3D_01
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(40, 2, 2, 2)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(80, 80)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Rändeln3D_02
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(2)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Rändeln3D_03
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(2)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(80, 80)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Rändeln3D_04
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(2)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(80, 80)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Rändeln3D_05
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(2)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(80, 80)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Rändeln3D_06
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(2)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(80, 80)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Rändeln3D_07
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(2)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(80, 80)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 23)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(343, 319)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 51
        Me.InfoBild.TabStop = False
        '
        'AZ3
        '
        Me.AZ3.BackColor = System.Drawing.Color.White
        Me.AZ3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AZ3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ3.Location = New System.Drawing.Point(0, 342)
        Me.AZ3.Name = "AZ3"
        Me.AZ3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AZ3.Size = New System.Drawing.Size(343, 38)
        Me.AZ3.TabIndex = 53
        Me.AZ3.Text = "AZ3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a"
        Me.AZ3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AZ1
        '
        Me.AZ1.BackColor = System.Drawing.Color.White
        Me.AZ1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AZ1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ1.Location = New System.Drawing.Point(0, 0)
        Me.AZ1.Name = "AZ1"
        Me.AZ1.Size = New System.Drawing.Size(343, 23)
        Me.AZ1.TabIndex = 52
        Me.AZ1.Text = "AZ1"
        Me.AZ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelOp
        '
        Me.PanelOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelOp.Controls.Add(Me.De)
        Me.PanelOp.Controls.Add(Me.DezAnzeigeT)
        Me.PanelOp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOp.Location = New System.Drawing.Point(0, 380)
        Me.PanelOp.Name = "PanelOp"
        Me.PanelOp.Size = New System.Drawing.Size(343, 34)
        Me.PanelOp.TabIndex = 50
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(305, 12)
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
        Me.DezAnzeigeT.Location = New System.Drawing.Point(6, 12)
        Me.DezAnzeigeT.Name = "DezAnzeigeT"
        Me.DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DezAnzeigeT.Size = New System.Drawing.Size(331, 16)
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
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 415)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.Size = New System.Drawing.Size(686, 42)
        Me.mnuTS.TabIndex = 84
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
        Me.Panel4.Location = New System.Drawing.Point(1, 412)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(686, 3)
        Me.Panel4.TabIndex = 85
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
        'Rändel3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(688, 458)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Rändel3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Rändel3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOp.ResumeLayout(False)
        CType(Me.De, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents SC1 As SplitContainer
    Public WithEvents Ha As CheckBox
    Public WithEvents Ma As CheckBox
    Public WithEvents Wahl As ToolStrip
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Friend WithEvents PanelOp As Panel
    Friend WithEvents De As NumericUpDown
    Public WithEvents DezAnzeigeT As Label
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents L As ComboBox
    Public WithEvents LT As Label
    Friend WithEvents Wahl3 As ToolStripButton
    Friend WithEvents Wahl4 As ToolStripButton
    Friend WithEvents Wahl5 As ToolStripButton
    Friend WithEvents Wahl6 As ToolStripButton
    Friend WithEvents Wahl7 As ToolStripButton
    Friend WithEvents d2 As NumericUpDown
    Public WithEvents Messen_1 As Button
    Friend WithEvents d1 As NumericUpDown
    Public WithEvents d1T As Label
    Public WithEvents d2T As Label
    Public WithEvents Messen_2 As Button
    Public WithEvents Messen_3 As Button
    Friend WithEvents B As NumericUpDown
    Public WithEvents BT As Label
    Friend WithEvents F2 As NumericUpDown
    Friend WithEvents F1 As NumericUpDown
    Public WithEvents Label52 As Label
    Public WithEvents Label53 As Label
    Friend WithEvents AZ3 As Label
    Friend WithEvents AZ1 As Label
    Public WithEvents InfoBild As PictureBox
    Friend WithEvents TT As ToolTip
    Public WithEvents Messen_5 As Button
    Public WithEvents Messen_4 As Button
    Public WithEvents gf As CheckBox
    Friend WithEvents Panel4 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
