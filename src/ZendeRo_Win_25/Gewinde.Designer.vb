Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Gewinde
    Inherits System.Windows.Forms.Form

    Public Const Key As String = "Z_GE"
    Public aktuall As Boolean
    ''' <summary>
    ''' Thread table of the standard chosen in GeWa, as GewindeEinlesen loads it from
    ''' Listen.GewindeListen. As a field of the form it binds before Layer.LI.
    ''' </summary>
    Private LI As Definitionen.LiGe

    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Public Sub New()
        InitializeComponent()
    End Sub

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.PanelEingabe = New System.Windows.Forms.Panel()
        Me.GeWa = New System.Windows.Forms.ListBox()
        Me.G = New System.Windows.Forms.ComboBox()
        Me.GLT = New System.Windows.Forms.Label()
        Me.Gl = New System.Windows.Forms.NumericUpDown()
        Me.GlM = New System.Windows.Forms.Button()
        Me.LgT = New System.Windows.Forms.RadioButton()
        Me.Lg = New System.Windows.Forms.NumericUpDown()
        Me.LgM = New System.Windows.Forms.Button()
        Me.LsT = New System.Windows.Forms.RadioButton()
        Me.Ls = New System.Windows.Forms.NumericUpDown()
        Me.LsM = New System.Windows.Forms.Button()
        Me.SwT = New System.Windows.Forms.Label()
        Me.Lsw = New System.Windows.Forms.ComboBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.L1_G = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_MutterAußen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_BolzenAußen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_BolzenKern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_MutterKern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_W = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_a = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelEingabe.SuspendLayout()
        CType(Me.Gl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.Panel1.Controls.Add(Me.PanelEingabe)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(742, 516)
        Me.SC1.SplitterDistance = 330
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 81
        '
        'PanelEingabe
        '
        Me.PanelEingabe.Controls.Add(Me.GeWa)
        Me.PanelEingabe.Controls.Add(Me.G)
        Me.PanelEingabe.Controls.Add(Me.Gl)
        Me.PanelEingabe.Controls.Add(Me.GlM)
        Me.PanelEingabe.Controls.Add(Me.GLT)
        Me.PanelEingabe.Controls.Add(Me.Lg)
        Me.PanelEingabe.Controls.Add(Me.LgM)
        Me.PanelEingabe.Controls.Add(Me.LgT)
        Me.PanelEingabe.Controls.Add(Me.Ls)
        Me.PanelEingabe.Controls.Add(Me.LsM)
        Me.PanelEingabe.Controls.Add(Me.LsT)
        Me.PanelEingabe.Controls.Add(Me.Lsw)
        Me.PanelEingabe.Controls.Add(Me.SwT)
        Me.PanelEingabe.Controls.Add(Me.vZ)
        Me.PanelEingabe.Controls.Add(Me.mM)
        Me.PanelEingabe.Controls.Add(Me.mB)
        Me.PanelEingabe.Controls.Add(Me.mH)
        Me.PanelEingabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEingabe.Location = New System.Drawing.Point(0, 140)
        Me.PanelEingabe.Name = "PanelEingabe"
        Me.PanelEingabe.Size = New System.Drawing.Size(330, 376)
        Me.PanelEingabe.TabIndex = 1
        '
        'GeWa
        '
        Me.GeWa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GeWa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GeWa.IntegralHeight = False
        Me.GeWa.Location = New System.Drawing.Point(10, 6)
        Me.GeWa.Name = "GeWa"
        Me.GeWa.Size = New System.Drawing.Size(310, 124)
        Me.GeWa.TabIndex = 0
        '
        'G
        '
        Me.G.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.G.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G.Location = New System.Drawing.Point(10, 138)
        Me.G.MaxDropDownItems = 20
        Me.G.Name = "G"
        Me.G.Size = New System.Drawing.Size(310, 24)
        Me.G.TabIndex = 1
        '
        'GLT
        '
        Me.GLT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GLT.Location = New System.Drawing.Point(10, 172)
        Me.GLT.Name = "GLT"
        Me.GLT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GLT.Size = New System.Drawing.Size(284, 18)
        Me.GLT.TabIndex = 2
        Me.GLT.Text = "Gl"
        Me.GLT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Gl
        '
        Me.Gl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Gl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Gl.DecimalPlaces = 3
        Me.Gl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gl.Location = New System.Drawing.Point(130, 172)
        Me.Gl.Margin = New System.Windows.Forms.Padding(0)
        Me.Gl.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Gl.Name = "Gl"
        Me.Gl.Size = New System.Drawing.Size(160, 18)
        Me.Gl.TabIndex = 3
        Me.Gl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GlM
        '
        Me.GlM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GlM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GlM.Location = New System.Drawing.Point(300, 172)
        Me.GlM.Margin = New System.Windows.Forms.Padding(0)
        Me.GlM.Name = "GlM"
        Me.GlM.Size = New System.Drawing.Size(18, 18)
        Me.GlM.TabIndex = 4
        Me.GlM.TabStop = False
        Me.GlM.Text = "M"
        Me.GlM.UseVisualStyleBackColor = False
        '
        'LgT
        '
        Me.LgT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LgT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LgT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LgT.Location = New System.Drawing.Point(10, 198)
        Me.LgT.Name = "LgT"
        Me.LgT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LgT.Size = New System.Drawing.Size(284, 18)
        Me.LgT.TabIndex = 5
        Me.LgT.Text = "Lg"
        Me.LgT.UseVisualStyleBackColor = False
        '
        'Lg
        '
        Me.Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg.DecimalPlaces = 3
        Me.Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg.Location = New System.Drawing.Point(130, 198)
        Me.Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Lg.Name = "Lg"
        Me.Lg.Size = New System.Drawing.Size(160, 18)
        Me.Lg.TabIndex = 6
        Me.Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LgM
        '
        Me.LgM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LgM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LgM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LgM.Location = New System.Drawing.Point(300, 198)
        Me.LgM.Margin = New System.Windows.Forms.Padding(0)
        Me.LgM.Name = "LgM"
        Me.LgM.Size = New System.Drawing.Size(18, 18)
        Me.LgM.TabIndex = 7
        Me.LgM.TabStop = False
        Me.LgM.Text = "M"
        Me.LgM.UseVisualStyleBackColor = False
        '
        'LsT
        '
        Me.LsT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LsT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LsT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LsT.Location = New System.Drawing.Point(10, 224)
        Me.LsT.Name = "LsT"
        Me.LsT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LsT.Size = New System.Drawing.Size(284, 18)
        Me.LsT.TabIndex = 8
        Me.LsT.Text = "Ls"
        Me.LsT.UseVisualStyleBackColor = False
        '
        'Ls
        '
        Me.Ls.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ls.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls.DecimalPlaces = 3
        Me.Ls.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ls.Location = New System.Drawing.Point(130, 224)
        Me.Ls.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Ls.Name = "Ls"
        Me.Ls.Size = New System.Drawing.Size(160, 18)
        Me.Ls.TabIndex = 9
        Me.Ls.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LsM
        '
        Me.LsM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LsM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LsM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsM.Location = New System.Drawing.Point(300, 224)
        Me.LsM.Margin = New System.Windows.Forms.Padding(0)
        Me.LsM.Name = "LsM"
        Me.LsM.Size = New System.Drawing.Size(18, 18)
        Me.LsM.TabIndex = 10
        Me.LsM.TabStop = False
        Me.LsM.Text = "M"
        Me.LsM.UseVisualStyleBackColor = False
        '
        'SwT
        '
        Me.SwT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SwT.Location = New System.Drawing.Point(10, 250)
        Me.SwT.Name = "SwT"
        Me.SwT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SwT.Size = New System.Drawing.Size(284, 21)
        Me.SwT.TabIndex = 11
        Me.SwT.Text = "W"
        Me.SwT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lsw
        '
        Me.Lsw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lsw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Lsw.Items.AddRange(New Object() {"118°", "120°", "180°"})
        Me.Lsw.Location = New System.Drawing.Point(130, 250)
        Me.Lsw.Name = "Lsw"
        Me.Lsw.Size = New System.Drawing.Size(160, 21)
        Me.Lsw.TabIndex = 12
        '
        'vZ
        '
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.Location = New System.Drawing.Point(10, 284)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.Size = New System.Drawing.Size(310, 17)
        Me.vZ.TabIndex = 13
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'mM
        '
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.Location = New System.Drawing.Point(10, 306)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.Size = New System.Drawing.Size(310, 17)
        Me.mM.TabIndex = 14
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'mB
        '
        Me.mB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mB.Location = New System.Drawing.Point(10, 328)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.Size = New System.Drawing.Size(310, 17)
        Me.mB.TabIndex = 15
        Me.mB.TabStop = False
        Me.mB.Text = "mB"
        Me.mB.UseVisualStyleBackColor = False
        '
        'mH
        '
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(10, 350)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.Size = New System.Drawing.Size(310, 17)
        Me.mH.TabIndex = 16
        Me.mH.TabStop = False
        Me.mH.Text = "mH"
        Me.mH.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.Dock = System.Windows.Forms.DockStyle.Top
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(60, 50)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7, Me.Wahl8})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(330, 140)
        Me.Wahl.TabIndex = 0
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Gewinde1
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(74, 60)
        Me.Wahl1.Tag = "1"
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Gewinde2
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(74, 60)
        Me.Wahl2.Tag = "2"
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Gewinde3
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(74, 60)
        Me.Wahl3.Tag = "3"
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Gewinde4
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(74, 60)
        Me.Wahl4.Tag = "4"
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Gewinde5
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(74, 60)
        Me.Wahl5.Tag = "5"
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Gewinde6
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(74, 60)
        Me.Wahl6.Tag = "6"
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Gewinde7
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(74, 60)
        Me.Wahl7.Tag = "7"
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = My.Resources.Resources.Gewinde8
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(74, 60)
        Me.Wahl8.Tag = "8"
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L1_G, Me.L1_MutterAußen, Me.L1_BolzenAußen, Me.L1_BolzenKern, Me.L1_MutterKern, Me.L1_P, Me.L1_W, Me.L1_a})
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.Location = New System.Drawing.Point(0, 180)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.Size = New System.Drawing.Size(409, 336)
        Me.L2.TabIndex = 1
        '
        'L1_G
        '
        Me.L1_G.HeaderText = "G"
        Me.L1_G.Name = "L1_G"
        Me.L1_G.ReadOnly = True
        Me.L1_G.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'L1_MutterAußen
        '
        Me.L1_MutterAußen.HeaderText = "d"
        Me.L1_MutterAußen.Name = "L1_MutterAußen"
        Me.L1_MutterAußen.ReadOnly = True
        Me.L1_MutterAußen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'L1_BolzenAußen
        '
        Me.L1_BolzenAußen.HeaderText = "D1"
        Me.L1_BolzenAußen.Name = "L1_BolzenAußen"
        Me.L1_BolzenAußen.ReadOnly = True
        Me.L1_BolzenAußen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'L1_BolzenKern
        '
        Me.L1_BolzenKern.HeaderText = "d3"
        Me.L1_BolzenKern.Name = "L1_BolzenKern"
        Me.L1_BolzenKern.ReadOnly = True
        Me.L1_BolzenKern.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'L1_MutterKern
        '
        Me.L1_MutterKern.HeaderText = ""
        Me.L1_MutterKern.Name = "L1_MutterKern"
        Me.L1_MutterKern.ReadOnly = True
        Me.L1_MutterKern.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'L1_P
        '
        Me.L1_P.HeaderText = "P"
        Me.L1_P.Name = "L1_P"
        Me.L1_P.ReadOnly = True
        Me.L1_P.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'L1_W
        '
        Me.L1_W.HeaderText = "W"
        Me.L1_W.Name = "L1_W"
        Me.L1_W.ReadOnly = True
        Me.L1_W.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'L1_a
        '
        Me.L1_a.HeaderText = "a"
        Me.L1_a.Name = "L1_a"
        Me.L1_a.ReadOnly = True
        Me.L1_a.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(409, 180)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 0
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuTsFix, Me.mnuTsErw})
        Me.mnuTS.Location = New System.Drawing.Point(1, 520)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(742, 42)
        Me.mnuTS.TabIndex = 80
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 28)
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
        Me.mnuTsOk2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOk2.Image = My.Resources.Resources.mnuTsOK2
        Me.mnuTsOk2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOk2.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOk2.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOk2.Name = "mnuTsOk2"
        Me.mnuTsOk2.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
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
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 28)
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(1, 517)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(742, 3)
        Me.Panel1.TabIndex = 82
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 83
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Gewinde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(744, 563)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gewinde"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Gewinde"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelEingabe.ResumeLayout(False)
        CType(Me.Gl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents PanelEingabe As Panel
    Friend WithEvents GeWa As ListBox
    Friend WithEvents G As ComboBox
    Public WithEvents GLT As Label
    Friend WithEvents Gl As NumericUpDown
    Public WithEvents GlM As Button
    Public WithEvents LgT As RadioButton
    Friend WithEvents Lg As NumericUpDown
    Public WithEvents LgM As Button
    Public WithEvents LsT As RadioButton
    ''' <summary>
    ''' As a field of the form it binds before Sp.LS, the language section of the same name.
    ''' </summary>
    Friend WithEvents Ls As NumericUpDown
    Public WithEvents LsM As Button
    Public WithEvents SwT As Label
    Friend WithEvents Lsw As ComboBox
    Friend WithEvents vZ As CheckBox
    Friend WithEvents mM As CheckBox
    Friend WithEvents mB As CheckBox
    Friend WithEvents mH As CheckBox
    Public WithEvents Wahl As ToolStrip
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Friend WithEvents Wahl3 As ToolStripButton
    Friend WithEvents Wahl4 As ToolStripButton
    Friend WithEvents Wahl5 As ToolStripButton
    Friend WithEvents Wahl6 As ToolStripButton
    Friend WithEvents Wahl7 As ToolStripButton
    Friend WithEvents Wahl8 As ToolStripButton
    Friend WithEvents L2 As DataGridView
    Friend WithEvents L1_G As DataGridViewTextBoxColumn
    Friend WithEvents L1_MutterAußen As DataGridViewTextBoxColumn
    Friend WithEvents L1_BolzenAußen As DataGridViewTextBoxColumn
    Friend WithEvents L1_BolzenKern As DataGridViewTextBoxColumn
    Friend WithEvents L1_MutterKern As DataGridViewTextBoxColumn
    Friend WithEvents L1_P As DataGridViewTextBoxColumn
    Friend WithEvents L1_W As DataGridViewTextBoxColumn
    Friend WithEvents L1_a As DataGridViewTextBoxColumn
    Public WithEvents InfoBild As PictureBox
    Public WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Public WithEvents mnuTsErw As ToolStripButton
    Friend WithEvents TT As ToolTip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ESC As Button
End Class
End Namespace
