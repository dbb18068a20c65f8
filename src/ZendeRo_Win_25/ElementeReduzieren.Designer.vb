Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElementeReduzieren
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElementeReduzieren))
        Me.T2D_DE = New System.Windows.Forms.CheckBox()
        Me.T2D_PE = New System.Windows.Forms.CheckBox()
        Me.T2D_OL = New System.Windows.Forms.CheckBox()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.Tab2D = New System.Windows.Forms.TabPage()
        Me.T2D_EB = New System.Windows.Forms.CheckBox()
        Me.T2D_LKW = New System.Windows.Forms.NumericUpDown()
        Me.T2D_LK = New System.Windows.Forms.CheckBox()
        Me.Tab3D = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SolidsGröße = New System.Windows.Forms.NumericUpDown()
        Me.SolidsGrößeLöschen = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SolidsVolumen = New System.Windows.Forms.NumericUpDown()
        Me.SolidsVolumenLöschen = New System.Windows.Forms.CheckBox()
        Me.TabBlock = New System.Windows.Forms.TabPage()
        Me.BlockAuflösen = New System.Windows.Forms.RadioButton()
        Me.BlockLöschen = New System.Windows.Forms.RadioButton()
        Me.BlockText = New System.Windows.Forms.Label()
        Me.Info = New System.Windows.Forms.ListBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.PB = New System.Windows.Forms.ToolStripProgressBar()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.Tab2D.SuspendLayout()
        CType(Me.T2D_LKW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab3D.SuspendLayout()
        CType(Me.SolidsGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolidsVolumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBlock.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'T2D_DE
        '
        Me.T2D_DE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2D_DE.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T2D_DE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T2D_DE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T2D_DE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2D_DE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2D_DE.Location = New System.Drawing.Point(1, 102)
        Me.T2D_DE.Margin = New System.Windows.Forms.Padding(1)
        Me.T2D_DE.Name = "T2D_DE"
        Me.T2D_DE.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.T2D_DE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2D_DE.Size = New System.Drawing.Size(380, 20)
        Me.T2D_DE.TabIndex = 25
        Me.T2D_DE.TabStop = False
        Me.T2D_DE.Text = "DoppelteObjekteEntfernen"
        Me.T2D_DE.UseVisualStyleBackColor = False
        '
        'T2D_PE
        '
        Me.T2D_PE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2D_PE.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T2D_PE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T2D_PE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T2D_PE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2D_PE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2D_PE.Location = New System.Drawing.Point(1, 42)
        Me.T2D_PE.Margin = New System.Windows.Forms.Padding(1)
        Me.T2D_PE.Name = "T2D_PE"
        Me.T2D_PE.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.T2D_PE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2D_PE.Size = New System.Drawing.Size(380, 20)
        Me.T2D_PE.TabIndex = 26
        Me.T2D_PE.TabStop = False
        Me.T2D_PE.Text = "ProxyEntfernen"
        Me.T2D_PE.UseVisualStyleBackColor = False
        '
        'T2D_OL
        '
        Me.T2D_OL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2D_OL.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T2D_OL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T2D_OL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T2D_OL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2D_OL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2D_OL.Location = New System.Drawing.Point(1, 72)
        Me.T2D_OL.Margin = New System.Windows.Forms.Padding(1)
        Me.T2D_OL.Name = "T2D_OL"
        Me.T2D_OL.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.T2D_OL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2D_OL.Size = New System.Drawing.Size(380, 20)
        Me.T2D_OL.TabIndex = 27
        Me.T2D_OL.TabStop = False
        Me.T2D_OL.Text = "NichtBenötigteObjekteLöschen"
        Me.T2D_OL.UseVisualStyleBackColor = False
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(2, 2)
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Tab)
        Me.SC1.Panel1.Padding = New System.Windows.Forms.Padding(5)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.Info)
        Me.SC1.Size = New System.Drawing.Size(597, 410)
        Me.SC1.SplitterDistance = 400
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 32
        '
        'Tab
        '
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.Tab2D)
        Me.Tab.Controls.Add(Me.Tab3D)
        Me.Tab.Controls.Add(Me.TabBlock)
        Me.Tab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab.Location = New System.Drawing.Point(5, 5)
        Me.Tab.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab.Name = "Tab"
        Me.Tab.Padding = New System.Drawing.Point(0, 0)
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(390, 400)
        Me.Tab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab.TabIndex = 34
        '
        'Tab2D
        '
        Me.Tab2D.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Tab2D.Controls.Add(Me.T2D_EB)
        Me.Tab2D.Controls.Add(Me.T2D_OL)
        Me.Tab2D.Controls.Add(Me.T2D_PE)
        Me.Tab2D.Controls.Add(Me.T2D_DE)
        Me.Tab2D.Controls.Add(Me.T2D_LKW)
        Me.Tab2D.Controls.Add(Me.T2D_LK)
        Me.Tab2D.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab2D.Location = New System.Drawing.Point(4, 28)
        Me.Tab2D.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab2D.Name = "Tab2D"
        Me.Tab2D.Size = New System.Drawing.Size(382, 368)
        Me.Tab2D.TabIndex = 0
        Me.Tab2D.Text = "Tab2D"
        '
        'T2D_EB
        '
        Me.T2D_EB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2D_EB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T2D_EB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T2D_EB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T2D_EB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2D_EB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2D_EB.Location = New System.Drawing.Point(1, 12)
        Me.T2D_EB.Margin = New System.Windows.Forms.Padding(1)
        Me.T2D_EB.Name = "T2D_EB"
        Me.T2D_EB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.T2D_EB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2D_EB.Size = New System.Drawing.Size(380, 20)
        Me.T2D_EB.TabIndex = 31
        Me.T2D_EB.TabStop = False
        Me.T2D_EB.Text = "ZeichnungExtremBereinigen"
        Me.T2D_EB.UseVisualStyleBackColor = False
        '
        'T2D_LKW
        '
        Me.T2D_LKW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2D_LKW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T2D_LKW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T2D_LKW.DecimalPlaces = 5
        Me.T2D_LKW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2D_LKW.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.T2D_LKW.Location = New System.Drawing.Point(316, 134)
        Me.T2D_LKW.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.T2D_LKW.Name = "T2D_LKW"
        Me.T2D_LKW.Size = New System.Drawing.Size(65, 16)
        Me.T2D_LKW.TabIndex = 30
        '
        'T2D_LK
        '
        Me.T2D_LK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2D_LK.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T2D_LK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T2D_LK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T2D_LK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2D_LK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2D_LK.Location = New System.Drawing.Point(1, 132)
        Me.T2D_LK.Margin = New System.Windows.Forms.Padding(1)
        Me.T2D_LK.Name = "T2D_LK"
        Me.T2D_LK.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.T2D_LK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2D_LK.Size = New System.Drawing.Size(380, 20)
        Me.T2D_LK.TabIndex = 29
        Me.T2D_LK.TabStop = False
        Me.T2D_LK.Text = "LinienEntfernenKleiner"
        Me.T2D_LK.UseVisualStyleBackColor = False
        '
        'Tab3D
        '
        Me.Tab3D.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Tab3D.Controls.Add(Me.Label2)
        Me.Tab3D.Controls.Add(Me.SolidsGröße)
        Me.Tab3D.Controls.Add(Me.SolidsGrößeLöschen)
        Me.Tab3D.Controls.Add(Me.Label1)
        Me.Tab3D.Controls.Add(Me.SolidsVolumen)
        Me.Tab3D.Controls.Add(Me.SolidsVolumenLöschen)
        Me.Tab3D.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab3D.Location = New System.Drawing.Point(4, 28)
        Me.Tab3D.Name = "Tab3D"
        Me.Tab3D.Size = New System.Drawing.Size(382, 368)
        Me.Tab3D.TabIndex = 1
        Me.Tab3D.Text = "Tab3D"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(353, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "mm"
        '
        'SolidsGröße
        '
        Me.SolidsGröße.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsGröße.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SolidsGröße.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsGröße.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolidsGröße.Location = New System.Drawing.Point(294, 44)
        Me.SolidsGröße.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.SolidsGröße.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SolidsGröße.Name = "SolidsGröße"
        Me.SolidsGröße.Size = New System.Drawing.Size(59, 16)
        Me.SolidsGröße.TabIndex = 37
        Me.SolidsGröße.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.SolidsGröße.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'SolidsGrößeLöschen
        '
        Me.SolidsGrößeLöschen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsGrößeLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SolidsGrößeLöschen.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsGrößeLöschen.Checked = True
        Me.SolidsGrößeLöschen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SolidsGrößeLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsGrößeLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SolidsGrößeLöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolidsGrößeLöschen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SolidsGrößeLöschen.Location = New System.Drawing.Point(1, 42)
        Me.SolidsGrößeLöschen.Margin = New System.Windows.Forms.Padding(1)
        Me.SolidsGrößeLöschen.Name = "SolidsGrößeLöschen"
        Me.SolidsGrößeLöschen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SolidsGrößeLöschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SolidsGrößeLöschen.Size = New System.Drawing.Size(380, 20)
        Me.SolidsGrößeLöschen.TabIndex = 36
        Me.SolidsGrößeLöschen.TabStop = False
        Me.SolidsGrößeLöschen.Text = "SolidsGrößeLöschen"
        Me.SolidsGrößeLöschen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsGrößeLöschen.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(353, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "mm³"
        '
        'SolidsVolumen
        '
        Me.SolidsVolumen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsVolumen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SolidsVolumen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsVolumen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolidsVolumen.Location = New System.Drawing.Point(294, 14)
        Me.SolidsVolumen.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.SolidsVolumen.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SolidsVolumen.Name = "SolidsVolumen"
        Me.SolidsVolumen.Size = New System.Drawing.Size(59, 16)
        Me.SolidsVolumen.TabIndex = 32
        Me.SolidsVolumen.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.SolidsVolumen.Value = New Decimal(New Integer() {300000, 0, 0, 0})
        '
        'SolidsVolumenLöschen
        '
        Me.SolidsVolumenLöschen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsVolumenLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SolidsVolumenLöschen.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsVolumenLöschen.Checked = True
        Me.SolidsVolumenLöschen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SolidsVolumenLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsVolumenLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SolidsVolumenLöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolidsVolumenLöschen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SolidsVolumenLöschen.Location = New System.Drawing.Point(1, 12)
        Me.SolidsVolumenLöschen.Margin = New System.Windows.Forms.Padding(1)
        Me.SolidsVolumenLöschen.Name = "SolidsVolumenLöschen"
        Me.SolidsVolumenLöschen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SolidsVolumenLöschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SolidsVolumenLöschen.Size = New System.Drawing.Size(380, 20)
        Me.SolidsVolumenLöschen.TabIndex = 35
        Me.SolidsVolumenLöschen.TabStop = False
        Me.SolidsVolumenLöschen.Text = "SolidsVolumenLöschen"
        Me.SolidsVolumenLöschen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsVolumenLöschen.UseVisualStyleBackColor = False
        '
        'TabBlock
        '
        Me.TabBlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabBlock.Controls.Add(Me.BlockAuflösen)
        Me.TabBlock.Controls.Add(Me.BlockLöschen)
        Me.TabBlock.Controls.Add(Me.BlockText)
        Me.TabBlock.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabBlock.Location = New System.Drawing.Point(4, 28)
        Me.TabBlock.Margin = New System.Windows.Forms.Padding(0)
        Me.TabBlock.Name = "TabBlock"
        Me.TabBlock.Size = New System.Drawing.Size(382, 368)
        Me.TabBlock.TabIndex = 2
        Me.TabBlock.Text = "TabBlock"
        '
        'BlockAuflösen
        '
        Me.BlockAuflösen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlockAuflösen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BlockAuflösen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BlockAuflösen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BlockAuflösen.FlatAppearance.BorderSize = 0
        Me.BlockAuflösen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BlockAuflösen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlockAuflösen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BlockAuflösen.Location = New System.Drawing.Point(48, 72)
        Me.BlockAuflösen.Margin = New System.Windows.Forms.Padding(0)
        Me.BlockAuflösen.Name = "BlockAuflösen"
        Me.BlockAuflösen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BlockAuflösen.Size = New System.Drawing.Size(334, 20)
        Me.BlockAuflösen.TabIndex = 36
        Me.BlockAuflösen.Text = "BlockAuflösen"
        Me.BlockAuflösen.UseVisualStyleBackColor = False
        '
        'BlockLöschen
        '
        Me.BlockLöschen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlockLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BlockLöschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BlockLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BlockLöschen.FlatAppearance.BorderSize = 0
        Me.BlockLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BlockLöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlockLöschen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BlockLöschen.Location = New System.Drawing.Point(47, 42)
        Me.BlockLöschen.Margin = New System.Windows.Forms.Padding(0)
        Me.BlockLöschen.Name = "BlockLöschen"
        Me.BlockLöschen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BlockLöschen.Size = New System.Drawing.Size(334, 20)
        Me.BlockLöschen.TabIndex = 35
        Me.BlockLöschen.Text = "BlockLöschen"
        Me.BlockLöschen.UseVisualStyleBackColor = False
        '
        'BlockText
        '
        Me.BlockText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlockText.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BlockText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BlockText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BlockText.Location = New System.Drawing.Point(1, 12)
        Me.BlockText.Name = "BlockText"
        Me.BlockText.Size = New System.Drawing.Size(380, 20)
        Me.BlockText.TabIndex = 34
        Me.BlockText.Text = "BlockText"
        Me.BlockText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Info
        '
        Me.Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info.Cursor = System.Windows.Forms.Cursors.Default
        Me.Info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Info.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info.FormattingEnabled = True
        Me.Info.HorizontalScrollbar = True
        Me.Info.ItemHeight = 11
        Me.Info.Location = New System.Drawing.Point(0, 0)
        Me.Info.Margin = New System.Windows.Forms.Padding(0)
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(194, 410)
        Me.Info.TabIndex = 76
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsOK1, Me.PB, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw})
        Me.mnuTS.Location = New System.Drawing.Point(2, 412)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(597, 42)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 76
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        Me.mnuTsOK1.Size = New System.Drawing.Size(36, 38)
        Me.mnuTsOK1.Text = "OK"
        '
        'PB
        '
        Me.PB.AutoSize = False
        Me.PB.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(280, 15)
        Me.PB.Step = 1
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.AutoSize = False
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = CType(resources.GetObject("mnuTsAus.Image"), System.Drawing.Image)
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.AutoSize = False
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.AutoSize = False
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = CType(resources.GetObject("mnuTsMin.Image"), System.Drawing.Image)
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.AutoSize = False
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = CType(resources.GetObject("mnuTsFix.Image"), System.Drawing.Image)
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsErw
        '
        Me.mnuTsErw.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsErw.AutoSize = False
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = CType(resources.GetObject("mnuTsErw.Image"), System.Drawing.Image)
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
        '
        'TT
        '
        Me.TT.IsBalloon = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(2, 409)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(597, 3)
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
        'ElementeReduzieren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(601, 456)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.ForeColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElementeReduzieren"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ElementeReduzieren"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.Tab2D.ResumeLayout(False)
        CType(Me.T2D_LKW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab3D.ResumeLayout(False)
        CType(Me.SolidsGröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolidsVolumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBlock.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents T2D_DE As CheckBox
    Public WithEvents T2D_PE As CheckBox
    Public WithEvents T2D_OL As CheckBox
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents PB As ToolStripProgressBar
    Friend WithEvents Info As ListBox
    Public WithEvents SC1 As SplitContainer
    Public WithEvents mnuTsOK1 As ToolStripButton
    Friend WithEvents TT As ToolTip
    Public WithEvents T2D_LK As CheckBox
    Friend WithEvents T2D_LKW As NumericUpDown
    Friend WithEvents SolidsVolumen As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Tab As TabControl
    Friend WithEvents Tab2D As TabPage
    Friend WithEvents Tab3D As TabPage
    Public WithEvents SolidsVolumenLöschen As CheckBox
    Friend WithEvents TabBlock As TabPage
    Public WithEvents SolidsGrößeLöschen As CheckBox
    Friend WithEvents BlockText As Label
    Public WithEvents BlockAuflösen As RadioButton
    Public WithEvents BlockLöschen As RadioButton
    Public WithEvents T2D_EB As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents SolidsGröße As NumericUpDown
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ESC As Button
End Class
End Namespace
