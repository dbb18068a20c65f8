Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Text3D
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Text3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.TE_TT = New System.Windows.Forms.NumericUpDown()
        Me.TE_BF = New System.Windows.Forms.NumericUpDown()
        Me.TE_N = New System.Windows.Forms.NumericUpDown()
        Me.TE_W = New System.Windows.Forms.NumericUpDown()
        Me.TE_ZA = New System.Windows.Forms.NumericUpDown()
        Me.TE_SL = New System.Windows.Forms.ComboBox()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.TE_H = New System.Windows.Forms.NumericUpDown()
        Me.TE_KU = New System.Windows.Forms.CheckBox()
        Me.TE_BO = New System.Windows.Forms.CheckBox()
        Me.TE_HT = New System.Windows.Forms.Label()
        Me.TE_BFT = New System.Windows.Forms.Label()
        Me.TE_NT = New System.Windows.Forms.Label()
        Me.TE_TTT = New System.Windows.Forms.Label()
        Me.TE_WT = New System.Windows.Forms.Label()
        Me.TE_ZAT = New System.Windows.Forms.Label()
        Me.TE_Ein = New System.Windows.Forms.TextBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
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
        CType(Me.TE_TT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_BF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_N, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_ZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TE_H, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.TE_TT)
        Me.SC1.Panel1.Controls.Add(Me.TE_BF)
        Me.SC1.Panel1.Controls.Add(Me.TE_N)
        Me.SC1.Panel1.Controls.Add(Me.TE_W)
        Me.SC1.Panel1.Controls.Add(Me.TE_ZA)
        Me.SC1.Panel1.Controls.Add(Me.TE_SL)
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.TE_H)
        Me.SC1.Panel1.Controls.Add(Me.TE_KU)
        Me.SC1.Panel1.Controls.Add(Me.TE_BO)
        Me.SC1.Panel1.Controls.Add(Me.TE_HT)
        Me.SC1.Panel1.Controls.Add(Me.TE_BFT)
        Me.SC1.Panel1.Controls.Add(Me.TE_NT)
        Me.SC1.Panel1.Controls.Add(Me.TE_TTT)
        Me.SC1.Panel1.Controls.Add(Me.TE_WT)
        Me.SC1.Panel1.Controls.Add(Me.TE_ZAT)
        Me.SC1.Panel1.Controls.Add(Me.TE_Ein)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelOp)
        Me.SC1.Size = New System.Drawing.Size(806, 526)
        Me.SC1.SplitterDistance = 351
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 83
        '
        'TE_TT
        '
        Me.TE_TT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_TT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TE_TT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_TT.DecimalPlaces = 1
        Me.TE_TT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TE_TT.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TE_TT.Location = New System.Drawing.Point(202, 373)
        Me.TE_TT.Margin = New System.Windows.Forms.Padding(0)
        Me.TE_TT.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TE_TT.Name = "TE_TT"
        Me.TE_TT.Size = New System.Drawing.Size(60, 16)
        Me.TE_TT.TabIndex = 85
        Me.TE_TT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TE_TT.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'TE_BF
        '
        Me.TE_BF.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_BF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TE_BF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_BF.DecimalPlaces = 2
        Me.TE_BF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TE_BF.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.TE_BF.Location = New System.Drawing.Point(202, 456)
        Me.TE_BF.Margin = New System.Windows.Forms.Padding(0)
        Me.TE_BF.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TE_BF.Minimum = New Decimal(New Integer() {1, 0, 0, 327680})
        Me.TE_BF.Name = "TE_BF"
        Me.TE_BF.Size = New System.Drawing.Size(60, 16)
        Me.TE_BF.TabIndex = 84
        Me.TE_BF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TE_BF.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'TE_N
        '
        Me.TE_N.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_N.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TE_N.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_N.DecimalPlaces = 1
        Me.TE_N.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TE_N.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TE_N.Location = New System.Drawing.Point(202, 393)
        Me.TE_N.Margin = New System.Windows.Forms.Padding(0)
        Me.TE_N.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.TE_N.Name = "TE_N"
        Me.TE_N.Size = New System.Drawing.Size(60, 16)
        Me.TE_N.TabIndex = 83
        Me.TE_N.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TE_N.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'TE_W
        '
        Me.TE_W.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_W.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TE_W.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_W.DecimalPlaces = 1
        Me.TE_W.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TE_W.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TE_W.Location = New System.Drawing.Point(202, 414)
        Me.TE_W.Margin = New System.Windows.Forms.Padding(0)
        Me.TE_W.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TE_W.Name = "TE_W"
        Me.TE_W.Size = New System.Drawing.Size(60, 16)
        Me.TE_W.TabIndex = 82
        Me.TE_W.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TE_ZA
        '
        Me.TE_ZA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_ZA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TE_ZA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_ZA.DecimalPlaces = 1
        Me.TE_ZA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TE_ZA.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TE_ZA.Location = New System.Drawing.Point(202, 435)
        Me.TE_ZA.Margin = New System.Windows.Forms.Padding(0)
        Me.TE_ZA.Name = "TE_ZA"
        Me.TE_ZA.Size = New System.Drawing.Size(60, 16)
        Me.TE_ZA.TabIndex = 81
        Me.TE_ZA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TE_ZA.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'TE_SL
        '
        Me.TE_SL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_SL.BackColor = System.Drawing.SystemColors.Window
        Me.TE_SL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_SL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TE_SL.DropDownWidth = 200
        Me.TE_SL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TE_SL.Location = New System.Drawing.Point(6, 373)
        Me.TE_SL.Name = "TE_SL"
        Me.TE_SL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_SL.Size = New System.Drawing.Size(117, 21)
        Me.TE_SL.TabIndex = 72
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(6, 476)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(338, 18)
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
        Me.Ma.Location = New System.Drawing.Point(6, 499)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(338, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'TE_H
        '
        Me.TE_H.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_H.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TE_H.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_H.DecimalPlaces = 1
        Me.TE_H.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TE_H.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.TE_H.Location = New System.Drawing.Point(66, 411)
        Me.TE_H.Margin = New System.Windows.Forms.Padding(0)
        Me.TE_H.Name = "TE_H"
        Me.TE_H.Size = New System.Drawing.Size(60, 16)
        Me.TE_H.TabIndex = 59
        Me.TE_H.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TE_H.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'TE_KU
        '
        Me.TE_KU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_KU.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_KU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_KU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TE_KU.Location = New System.Drawing.Point(6, 456)
        Me.TE_KU.Margin = New System.Windows.Forms.Padding(1)
        Me.TE_KU.Name = "TE_KU"
        Me.TE_KU.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_KU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_KU.Size = New System.Drawing.Size(120, 16)
        Me.TE_KU.TabIndex = 79
        Me.TE_KU.TabStop = False
        Me.TE_KU.Text = "TE_KU"
        Me.TE_KU.UseVisualStyleBackColor = False
        '
        'TE_BO
        '
        Me.TE_BO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_BO.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_BO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TE_BO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TE_BO.Location = New System.Drawing.Point(6, 435)
        Me.TE_BO.Margin = New System.Windows.Forms.Padding(1)
        Me.TE_BO.Name = "TE_BO"
        Me.TE_BO.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_BO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_BO.Size = New System.Drawing.Size(120, 16)
        Me.TE_BO.TabIndex = 78
        Me.TE_BO.TabStop = False
        Me.TE_BO.Text = "TE_BO"
        Me.TE_BO.UseVisualStyleBackColor = False
        '
        'TE_HT
        '
        Me.TE_HT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_HT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_HT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TE_HT.Location = New System.Drawing.Point(6, 411)
        Me.TE_HT.Name = "TE_HT"
        Me.TE_HT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_HT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_HT.Size = New System.Drawing.Size(120, 16)
        Me.TE_HT.TabIndex = 60
        Me.TE_HT.Text = "TE_HT"
        Me.TE_HT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TE_BFT
        '
        Me.TE_BFT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_BFT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_BFT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TE_BFT.Location = New System.Drawing.Point(142, 456)
        Me.TE_BFT.Name = "TE_BFT"
        Me.TE_BFT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_BFT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_BFT.Size = New System.Drawing.Size(120, 16)
        Me.TE_BFT.TabIndex = 71
        Me.TE_BFT.Text = "TE_BFT"
        Me.TE_BFT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TE_NT
        '
        Me.TE_NT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_NT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_NT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TE_NT.Location = New System.Drawing.Point(142, 393)
        Me.TE_NT.Name = "TE_NT"
        Me.TE_NT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_NT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_NT.Size = New System.Drawing.Size(120, 16)
        Me.TE_NT.TabIndex = 69
        Me.TE_NT.Text = "TE_NT"
        Me.TE_NT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TE_TTT
        '
        Me.TE_TTT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_TTT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_TTT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TE_TTT.Location = New System.Drawing.Point(142, 372)
        Me.TE_TTT.Name = "TE_TTT"
        Me.TE_TTT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_TTT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_TTT.Size = New System.Drawing.Size(120, 16)
        Me.TE_TTT.TabIndex = 67
        Me.TE_TTT.Text = "TE_TTT"
        Me.TE_TTT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TE_WT
        '
        Me.TE_WT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_WT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_WT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TE_WT.Location = New System.Drawing.Point(142, 414)
        Me.TE_WT.Name = "TE_WT"
        Me.TE_WT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_WT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_WT.Size = New System.Drawing.Size(120, 16)
        Me.TE_WT.TabIndex = 62
        Me.TE_WT.Text = "TE_WT"
        Me.TE_WT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TE_ZAT
        '
        Me.TE_ZAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TE_ZAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TE_ZAT.Cursor = System.Windows.Forms.Cursors.Default
        Me.TE_ZAT.Location = New System.Drawing.Point(142, 435)
        Me.TE_ZAT.Name = "TE_ZAT"
        Me.TE_ZAT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TE_ZAT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TE_ZAT.Size = New System.Drawing.Size(120, 16)
        Me.TE_ZAT.TabIndex = 65
        Me.TE_ZAT.Text = "TE_ZAT"
        Me.TE_ZAT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TE_Ein
        '
        Me.TE_Ein.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TE_Ein.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TE_Ein.Location = New System.Drawing.Point(0, 107)
        Me.TE_Ein.Multiline = True
        Me.TE_Ein.Name = "TE_Ein"
        Me.TE_Ein.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TE_Ein.Size = New System.Drawing.Size(351, 260)
        Me.TE_Ein.TabIndex = 0
        Me.TE_Ein.WordWrap = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 80)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(351, 107)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources._3D_01_Text
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(75, 15, 15, 15)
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
        Me.Wahl2.Image = My.Resources.Resources._3D_02_Text
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(15)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(452, 492)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'PanelOp
        '
        Me.PanelOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelOp.Controls.Add(Me.De)
        Me.PanelOp.Controls.Add(Me.DezAnzeigeT)
        Me.PanelOp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOp.Location = New System.Drawing.Point(0, 492)
        Me.PanelOp.Name = "PanelOp"
        Me.PanelOp.Size = New System.Drawing.Size(452, 34)
        Me.PanelOp.TabIndex = 50
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(414, 12)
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
        Me.DezAnzeigeT.Location = New System.Drawing.Point(6, 8)
        Me.DezAnzeigeT.Name = "DezAnzeigeT"
        Me.DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DezAnzeigeT.Size = New System.Drawing.Size(440, 16)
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
        Me.mnuTS.Location = New System.Drawing.Point(1, 527)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(806, 42)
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
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 524)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(806, 3)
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
        'Text3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(808, 570)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(350, 400)
        Me.Name = "Text3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Text3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel1.PerformLayout()
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.TE_TT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_BF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_N, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_ZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TE_H, System.ComponentModel.ISupportInitialize).EndInit()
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
    Public WithEvents InfoBild As PictureBox
    Friend WithEvents PanelOp As Panel
    Friend WithEvents De As NumericUpDown
    Public WithEvents DezAnzeigeT As Label
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents TE_KU As CheckBox
    Public WithEvents TE_BO As CheckBox
    Public WithEvents TE_SL As ComboBox
    Public WithEvents TE_BFT As Label
    Public WithEvents TE_NT As Label
    Public WithEvents TE_TTT As Label
    Public WithEvents TE_ZAT As Label
    Public WithEvents TE_WT As Label
    Friend WithEvents TE_H As NumericUpDown
    Public WithEvents TE_HT As Label
    Friend WithEvents TE_TT As NumericUpDown
    Friend WithEvents TE_BF As NumericUpDown
    Friend WithEvents TE_N As NumericUpDown
    Friend WithEvents TE_W As NumericUpDown
    Friend WithEvents TE_ZA As NumericUpDown
    Friend WithEvents TT As ToolTip
    Public WithEvents TE_Ein As TextBox
    Friend WithEvents Panel4 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As Button
End Class
End Namespace
