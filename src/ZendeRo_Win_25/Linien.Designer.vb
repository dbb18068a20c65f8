Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Linien
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public TT As System.Windows.Forms.ToolTip

    Public WithEvents QuaP As System.Windows.Forms.CheckBox
    Public WithEvents EndP As System.Windows.Forms.CheckBox
    Public WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Public WithEvents EingabeT_0 As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Linien))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.QuaP = New System.Windows.Forms.CheckBox()
        Me.EndP = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.EingabeT_0 = New System.Windows.Forms.Label()
        Me.Eingabe_0 = New System.Windows.Forms.NumericUpDown()
        Me.MitP = New System.Windows.Forms.CheckBox()
        Me.LotP = New System.Windows.Forms.CheckBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTMassStab = New System.Windows.Forms.ToolStripButton()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Panele_LT = New System.Windows.Forms.Panel()
        Me.LinienFackorObjektWert = New System.Windows.Forms.TextBox()
        Me.LinienFaktorGesamtWert = New System.Windows.Forms.TextBox()
        Me.LinienFaktorEinzel = New System.Windows.Forms.TrackBar()
        Me.LinienFackorObjektWählen = New System.Windows.Forms.Button()
        Me.LinienFaktorGesamt = New System.Windows.Forms.TrackBar()
        Me.LinienFaktorGesamt_text = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.PanelMittellinie = New System.Windows.Forms.Panel()
        Me.PanelLichtkante = New System.Windows.Forms.Panel()
        Me.Eingabe_1 = New System.Windows.Forms.NumericUpDown()
        Me.EingabeT_1 = New System.Windows.Forms.Label()
        Me.PanelBruchlinie = New System.Windows.Forms.Panel()
        Me.Eingabe_2 = New System.Windows.Forms.NumericUpDown()
        Me.EingabeT_2 = New System.Windows.Forms.Label()
        Me.PanelSchnitt = New System.Windows.Forms.Panel()
        Me.Sch2 = New System.Windows.Forms.TextBox()
        Me.Sch1 = New System.Windows.Forms.TextBox()
        Me.Sch3 = New System.Windows.Forms.NumericUpDown()
        Me.Sch3T = New System.Windows.Forms.Label()
        Me.PanelOfang = New System.Windows.Forms.Panel()
        Me.NäcP = New System.Windows.Forms.CheckBox()
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.Wahl.SuspendLayout()
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Panele_LT.SuspendLayout()
        CType(Me.LinienFaktorEinzel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinienFaktorGesamt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMittellinie.SuspendLayout()
        Me.PanelLichtkante.SuspendLayout()
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBruchlinie.SuspendLayout()
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSchnitt.SuspendLayout()
        CType(Me.Sch3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOfang.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'QuaP
        '
        Me.QuaP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QuaP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.QuaP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QuaP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QuaP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.QuaP.Location = New System.Drawing.Point(7, 57)
        Me.QuaP.Margin = New System.Windows.Forms.Padding(0)
        Me.QuaP.Name = "QuaP"
        Me.QuaP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.QuaP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.QuaP.Size = New System.Drawing.Size(231, 16)
        Me.QuaP.TabIndex = 10
        Me.QuaP.Text = "Qua"
        Me.QuaP.UseVisualStyleBackColor = False
        '
        'EndP
        '
        Me.EndP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EndP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EndP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EndP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EndP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EndP.Location = New System.Drawing.Point(7, 9)
        Me.EndP.Margin = New System.Windows.Forms.Padding(0)
        Me.EndP.Name = "EndP"
        Me.EndP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.EndP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EndP.Size = New System.Drawing.Size(231, 16)
        Me.EndP.TabIndex = 7
        Me.EndP.Text = "End"
        Me.EndP.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(104, 77)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl4, Me.Wahl6, Me.Wahl3, Me.Wahl5})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(3)
        Me.Wahl.Size = New System.Drawing.Size(325, 168)
        Me.Wahl.TabIndex = 0
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = Global.My.Resources.Resources.Mittellinie_01
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(104, 77)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = Global.My.Resources.Resources.Mittellinie_02
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(104, 77)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = Global.My.Resources.Resources.Mittellinie_04
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(104, 77)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = Global.My.Resources.Resources.Mittellinie_06
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(104, 77)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = Global.My.Resources.Resources.Mittellinie_03
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(104, 77)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = Global.My.Resources.Resources.Mittellinie_05
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(104, 77)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'EingabeT_0
        '
        Me.EingabeT_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EingabeT_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeT_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeT_0.Location = New System.Drawing.Point(7, 7)
        Me.EingabeT_0.Name = "EingabeT_0"
        Me.EingabeT_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeT_0.Size = New System.Drawing.Size(231, 16)
        Me.EingabeT_0.TabIndex = 6
        Me.EingabeT_0.Text = "EingabeT_0"
        '
        'Eingabe_0
        '
        Me.Eingabe_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_0.DecimalPlaces = 1
        Me.Eingabe_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_0.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Eingabe_0.Location = New System.Drawing.Point(150, 8)
        Me.Eingabe_0.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_0.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Eingabe_0.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Eingabe_0.Name = "Eingabe_0"
        Me.Eingabe_0.Size = New System.Drawing.Size(87, 16)
        Me.Eingabe_0.TabIndex = 29
        Me.Eingabe_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Eingabe_0.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'MitP
        '
        Me.MitP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MitP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MitP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MitP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MitP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MitP.Location = New System.Drawing.Point(7, 33)
        Me.MitP.Margin = New System.Windows.Forms.Padding(0)
        Me.MitP.Name = "MitP"
        Me.MitP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.MitP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MitP.Size = New System.Drawing.Size(231, 16)
        Me.MitP.TabIndex = 8
        Me.MitP.Text = "Mit"
        Me.MitP.UseVisualStyleBackColor = False
        '
        'LotP
        '
        Me.LotP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LotP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LotP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LotP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LotP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LotP.Location = New System.Drawing.Point(7, 81)
        Me.LotP.Margin = New System.Windows.Forms.Padding(0)
        Me.LotP.Name = "LotP"
        Me.LotP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LotP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LotP.Size = New System.Drawing.Size(231, 16)
        Me.LotP.TabIndex = 12
        Me.LotP.Text = "Lot"
        Me.LotP.UseVisualStyleBackColor = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTMassStab, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 426)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.Size = New System.Drawing.Size(582, 42)
        Me.mnuTS.TabIndex = 75
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = Global.My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = Global.My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = Global.My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = Global.My.Resources.Resources.mnuTsOK
        Me.mnuTsOK0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK0.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        Me.mnuTsOK0.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = Global.My.Resources.Resources.mnuTsOK1
        Me.mnuTsOK1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        Me.mnuTsOK1.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = Global.My.Resources.Resources.mnuTsFix0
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
        Me.mnuTsErw.Image = Global.My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTMassStab
        '
        Me.mnuTMassStab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTMassStab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTMassStab.Image = CType(resources.GetObject("mnuTMassStab.Image"), System.Drawing.Image)
        Me.mnuTMassStab.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTMassStab.Margin = New System.Windows.Forms.Padding(15, 5, 0, 5)
        Me.mnuTMassStab.Name = "mnuTMassStab"
        Me.mnuTMassStab.Size = New System.Drawing.Size(106, 28)
        Me.mnuTMassStab.Text = "mnuTMassStab"
        '
        'mnuStVideo
        '
        Me.mnuStVideo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuStVideo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuStVideo.Image = Global.My.Resources.Resources.mnuStVideo
        Me.mnuStVideo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuStVideo.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuStVideo.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuStVideo.Name = "mnuStVideo"
        Me.mnuStVideo.Size = New System.Drawing.Size(52, 38)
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
        Me.SC1.Panel1.Controls.Add(Me.Panele_LT)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelMittellinie)
        Me.SC1.Panel2.Controls.Add(Me.PanelLichtkante)
        Me.SC1.Panel2.Controls.Add(Me.PanelBruchlinie)
        Me.SC1.Panel2.Controls.Add(Me.PanelSchnitt)
        Me.SC1.Panel2.Controls.Add(Me.PanelOfang)
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SC1.Size = New System.Drawing.Size(582, 425)
        Me.SC1.SplitterDistance = 325
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 79
        '
        'Panele_LT
        '
        Me.Panele_LT.Controls.Add(Me.LinienFackorObjektWert)
        Me.Panele_LT.Controls.Add(Me.LinienFaktorGesamtWert)
        Me.Panele_LT.Controls.Add(Me.LinienFaktorEinzel)
        Me.Panele_LT.Controls.Add(Me.LinienFackorObjektWählen)
        Me.Panele_LT.Controls.Add(Me.LinienFaktorGesamt)
        Me.Panele_LT.Controls.Add(Me.LinienFaktorGesamt_text)
        Me.Panele_LT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panele_LT.Location = New System.Drawing.Point(0, 168)
        Me.Panele_LT.Name = "Panele_LT"
        Me.Panele_LT.Size = New System.Drawing.Size(325, 257)
        Me.Panele_LT.TabIndex = 1
        '
        'LinienFackorObjektWert
        '
        Me.LinienFackorObjektWert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinienFackorObjektWert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LinienFackorObjektWert.Enabled = False
        Me.LinienFackorObjektWert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinienFackorObjektWert.HideSelection = False
        Me.LinienFackorObjektWert.Location = New System.Drawing.Point(269, 194)
        Me.LinienFackorObjektWert.Name = "LinienFackorObjektWert"
        Me.LinienFackorObjektWert.ReadOnly = True
        Me.LinienFackorObjektWert.Size = New System.Drawing.Size(47, 19)
        Me.LinienFackorObjektWert.TabIndex = 9
        Me.LinienFackorObjektWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LinienFackorObjektWert.WordWrap = False
        '
        'LinienFaktorGesamtWert
        '
        Me.LinienFaktorGesamtWert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinienFaktorGesamtWert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LinienFaktorGesamtWert.Enabled = False
        Me.LinienFaktorGesamtWert.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinienFaktorGesamtWert.HideSelection = False
        Me.LinienFaktorGesamtWert.Location = New System.Drawing.Point(269, 133)
        Me.LinienFaktorGesamtWert.Name = "LinienFaktorGesamtWert"
        Me.LinienFaktorGesamtWert.ReadOnly = True
        Me.LinienFaktorGesamtWert.Size = New System.Drawing.Size(48, 19)
        Me.LinienFaktorGesamtWert.TabIndex = 8
        Me.LinienFaktorGesamtWert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LinienFaktorGesamtWert.WordWrap = False
        '
        'LinienFaktorEinzel
        '
        Me.LinienFaktorEinzel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinienFaktorEinzel.AutoSize = False
        Me.LinienFaktorEinzel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LinienFaktorEinzel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinienFaktorEinzel.LargeChange = 1
        Me.LinienFaktorEinzel.Location = New System.Drawing.Point(7, 219)
        Me.LinienFaktorEinzel.Maximum = 10000
        Me.LinienFaktorEinzel.Minimum = 1
        Me.LinienFaktorEinzel.Name = "LinienFaktorEinzel"
        Me.LinienFaktorEinzel.Size = New System.Drawing.Size(310, 25)
        Me.LinienFaktorEinzel.TabIndex = 7
        Me.LinienFaktorEinzel.TickFrequency = 100
        Me.LinienFaktorEinzel.TickStyle = System.Windows.Forms.TickStyle.None
        Me.LinienFaktorEinzel.Value = 100
        '
        'LinienFackorObjektWählen
        '
        Me.LinienFackorObjektWählen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinienFackorObjektWählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinienFackorObjektWählen.Location = New System.Drawing.Point(7, 192)
        Me.LinienFackorObjektWählen.Name = "LinienFackorObjektWählen"
        Me.LinienFackorObjektWählen.Size = New System.Drawing.Size(256, 25)
        Me.LinienFackorObjektWählen.TabIndex = 6
        Me.LinienFackorObjektWählen.Tag = "-"
        Me.LinienFackorObjektWählen.Text = "LinienFackorObjektWählen"
        Me.LinienFackorObjektWählen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LinienFackorObjektWählen.UseVisualStyleBackColor = True
        '
        'LinienFaktorGesamt
        '
        Me.LinienFaktorGesamt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinienFaktorGesamt.AutoSize = False
        Me.LinienFaktorGesamt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LinienFaktorGesamt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinienFaktorGesamt.LargeChange = 1
        Me.LinienFaktorGesamt.Location = New System.Drawing.Point(7, 155)
        Me.LinienFaktorGesamt.Maximum = 30
        Me.LinienFaktorGesamt.Minimum = 1
        Me.LinienFaktorGesamt.Name = "LinienFaktorGesamt"
        Me.LinienFaktorGesamt.Size = New System.Drawing.Size(310, 25)
        Me.LinienFaktorGesamt.SmallChange = 10
        Me.LinienFaktorGesamt.TabIndex = 2
        Me.LinienFaktorGesamt.TickStyle = System.Windows.Forms.TickStyle.None
        Me.LinienFaktorGesamt.Value = 1
        '
        'LinienFaktorGesamt_text
        '
        Me.LinienFaktorGesamt_text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinienFaktorGesamt_text.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LinienFaktorGesamt_text.Location = New System.Drawing.Point(7, 133)
        Me.LinienFaktorGesamt_text.Name = "LinienFaktorGesamt_text"
        Me.LinienFaktorGesamt_text.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LinienFaktorGesamt_text.Size = New System.Drawing.Size(256, 20)
        Me.LinienFaktorGesamt_text.TabIndex = 3
        Me.LinienFaktorGesamt_text.Text = "LinienFaktorGesamt_text"
        Me.LinienFaktorGesamt_text.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(5, 5)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(244, 165)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 38
        Me.InfoBild.TabStop = False
        '
        'PanelMittellinie
        '
        Me.PanelMittellinie.Controls.Add(Me.Eingabe_0)
        Me.PanelMittellinie.Controls.Add(Me.EingabeT_0)
        Me.PanelMittellinie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelMittellinie.Location = New System.Drawing.Point(5, 170)
        Me.PanelMittellinie.Name = "PanelMittellinie"
        Me.PanelMittellinie.Size = New System.Drawing.Size(244, 30)
        Me.PanelMittellinie.TabIndex = 42
        '
        'PanelLichtkante
        '
        Me.PanelLichtkante.Controls.Add(Me.Eingabe_1)
        Me.PanelLichtkante.Controls.Add(Me.EingabeT_1)
        Me.PanelLichtkante.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelLichtkante.Location = New System.Drawing.Point(5, 200)
        Me.PanelLichtkante.Name = "PanelLichtkante"
        Me.PanelLichtkante.Size = New System.Drawing.Size(244, 30)
        Me.PanelLichtkante.TabIndex = 41
        '
        'Eingabe_1
        '
        Me.Eingabe_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_1.DecimalPlaces = 1
        Me.Eingabe_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Eingabe_1.Location = New System.Drawing.Point(151, 8)
        Me.Eingabe_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_1.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Eingabe_1.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Eingabe_1.Name = "Eingabe_1"
        Me.Eingabe_1.Size = New System.Drawing.Size(87, 16)
        Me.Eingabe_1.TabIndex = 32
        Me.Eingabe_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Eingabe_1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'EingabeT_1
        '
        Me.EingabeT_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EingabeT_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeT_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeT_1.Location = New System.Drawing.Point(7, 7)
        Me.EingabeT_1.Name = "EingabeT_1"
        Me.EingabeT_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeT_1.Size = New System.Drawing.Size(231, 16)
        Me.EingabeT_1.TabIndex = 31
        Me.EingabeT_1.Text = "EingabeT_1"
        '
        'PanelBruchlinie
        '
        Me.PanelBruchlinie.Controls.Add(Me.Eingabe_2)
        Me.PanelBruchlinie.Controls.Add(Me.EingabeT_2)
        Me.PanelBruchlinie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBruchlinie.Location = New System.Drawing.Point(5, 230)
        Me.PanelBruchlinie.Name = "PanelBruchlinie"
        Me.PanelBruchlinie.Size = New System.Drawing.Size(244, 30)
        Me.PanelBruchlinie.TabIndex = 40
        '
        'Eingabe_2
        '
        Me.Eingabe_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_2.DecimalPlaces = 1
        Me.Eingabe_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Eingabe_2.Location = New System.Drawing.Point(151, 8)
        Me.Eingabe_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_2.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Eingabe_2.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Eingabe_2.Name = "Eingabe_2"
        Me.Eingabe_2.Size = New System.Drawing.Size(87, 16)
        Me.Eingabe_2.TabIndex = 36
        Me.Eingabe_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Eingabe_2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'EingabeT_2
        '
        Me.EingabeT_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EingabeT_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeT_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeT_2.Location = New System.Drawing.Point(7, 7)
        Me.EingabeT_2.Name = "EingabeT_2"
        Me.EingabeT_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeT_2.Size = New System.Drawing.Size(231, 16)
        Me.EingabeT_2.TabIndex = 35
        Me.EingabeT_2.Text = "EingabeT_2"
        '
        'PanelSchnitt
        '
        Me.PanelSchnitt.Controls.Add(Me.Sch2)
        Me.PanelSchnitt.Controls.Add(Me.Sch1)
        Me.PanelSchnitt.Controls.Add(Me.Sch3)
        Me.PanelSchnitt.Controls.Add(Me.Sch3T)
        Me.PanelSchnitt.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSchnitt.Location = New System.Drawing.Point(5, 260)
        Me.PanelSchnitt.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelSchnitt.Name = "PanelSchnitt"
        Me.PanelSchnitt.Size = New System.Drawing.Size(244, 30)
        Me.PanelSchnitt.TabIndex = 39
        '
        'Sch2
        '
        Me.Sch2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Sch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sch2.Location = New System.Drawing.Point(39, 8)
        Me.Sch2.Name = "Sch2"
        Me.Sch2.Size = New System.Drawing.Size(25, 15)
        Me.Sch2.TabIndex = 35
        '
        'Sch1
        '
        Me.Sch1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Sch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sch1.Location = New System.Drawing.Point(6, 8)
        Me.Sch1.Name = "Sch1"
        Me.Sch1.Size = New System.Drawing.Size(25, 15)
        Me.Sch1.TabIndex = 34
        '
        'Sch3
        '
        Me.Sch3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sch3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Sch3.DecimalPlaces = 1
        Me.Sch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sch3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Sch3.Location = New System.Drawing.Point(152, 7)
        Me.Sch3.Margin = New System.Windows.Forms.Padding(0)
        Me.Sch3.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Sch3.Minimum = New Decimal(New Integer() {35, 0, 0, 65536})
        Me.Sch3.Name = "Sch3"
        Me.Sch3.Size = New System.Drawing.Size(84, 16)
        Me.Sch3.TabIndex = 30
        Me.Sch3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Sch3.Value = New Decimal(New Integer() {35, 0, 0, 65536})
        '
        'Sch3T
        '
        Me.Sch3T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sch3T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sch3T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sch3T.Location = New System.Drawing.Point(70, 7)
        Me.Sch3T.Name = "Sch3T"
        Me.Sch3T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sch3T.Size = New System.Drawing.Size(167, 16)
        Me.Sch3T.TabIndex = 33
        Me.Sch3T.Text = "Sch3T"
        '
        'PanelOfang
        '
        Me.PanelOfang.Controls.Add(Me.EndP)
        Me.PanelOfang.Controls.Add(Me.NäcP)
        Me.PanelOfang.Controls.Add(Me.LotP)
        Me.PanelOfang.Controls.Add(Me.QuaP)
        Me.PanelOfang.Controls.Add(Me.MitP)
        Me.PanelOfang.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOfang.Location = New System.Drawing.Point(5, 290)
        Me.PanelOfang.Name = "PanelOfang"
        Me.PanelOfang.Size = New System.Drawing.Size(244, 130)
        Me.PanelOfang.TabIndex = 43
        '
        'NäcP
        '
        Me.NäcP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NäcP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NäcP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NäcP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NäcP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NäcP.Location = New System.Drawing.Point(7, 105)
        Me.NäcP.Margin = New System.Windows.Forms.Padding(0)
        Me.NäcP.Name = "NäcP"
        Me.NäcP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NäcP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NäcP.Size = New System.Drawing.Size(231, 16)
        Me.NäcP.TabIndex = 34
        Me.NäcP.Text = "Näc"
        Me.NäcP.UseVisualStyleBackColor = False
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(1, 423)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(582, 3)
        Me.StatusPanele.TabIndex = 80
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 81
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Linien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(584, 469)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Linien"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Linien"
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panele_LT.ResumeLayout(False)
        Me.Panele_LT.PerformLayout()
        CType(Me.LinienFaktorEinzel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinienFaktorGesamt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMittellinie.ResumeLayout(False)
        Me.PanelLichtkante.ResumeLayout(False)
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBruchlinie.ResumeLayout(False)
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSchnitt.ResumeLayout(False)
        Me.PanelSchnitt.PerformLayout()
        CType(Me.Sch3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOfang.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Eingabe_0 As System.Windows.Forms.NumericUpDown
    Public WithEvents MitP As System.Windows.Forms.CheckBox
    Public WithEvents LotP As System.Windows.Forms.CheckBox
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Eingabe_1 As System.Windows.Forms.NumericUpDown
    Public WithEvents EingabeT_1 As System.Windows.Forms.Label
    Public WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
    Public WithEvents NäcP As System.Windows.Forms.CheckBox
    Friend WithEvents Eingabe_2 As System.Windows.Forms.NumericUpDown
    Public WithEvents EingabeT_2 As System.Windows.Forms.Label
    Public WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Friend WithEvents PanelSchnitt As System.Windows.Forms.Panel
    Public WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelMittellinie As System.Windows.Forms.Panel
    Friend WithEvents PanelLichtkante As System.Windows.Forms.Panel
    Friend WithEvents PanelBruchlinie As System.Windows.Forms.Panel
    Friend WithEvents Sch2 As System.Windows.Forms.TextBox
    Friend WithEvents Sch1 As System.Windows.Forms.TextBox
    Friend WithEvents Sch3 As System.Windows.Forms.NumericUpDown
    Public WithEvents Sch3T As System.Windows.Forms.Label
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Friend WithEvents PanelOfang As Panel
    Public WithEvents mnuTMassStab As ToolStripButton
    Friend WithEvents StatusPanele As Panel
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents ESC As Button
    Friend WithEvents Panele_LT As Panel
    Friend WithEvents LinienFaktorGesamt As TrackBar
    Friend WithEvents LinienFaktorGesamt_text As Label
    Friend WithEvents LinienFackorObjektWählen As Button
    Friend WithEvents LinienFaktorEinzel As TrackBar
    Friend WithEvents LinienFackorObjektWert As TextBox
    Friend WithEvents LinienFaktorGesamtWert As TextBox
End Class
End Namespace
