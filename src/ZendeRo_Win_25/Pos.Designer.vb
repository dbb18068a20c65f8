Namespace ZendeRo_Win_25
Partial Class Pos
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pos))
        Me.E_PreisEinheit = New System.Windows.Forms.ComboBox()
        Me.E_Preis = New System.Windows.Forms.NumericUpDown()
        Me.ET_Preis = New System.Windows.Forms.Label()
        Me.PosPlusAutomatisch = New System.Windows.Forms.CheckBox()
        Me.E_GewichtsEinheit = New System.Windows.Forms.ComboBox()
        Me.E_LängenEinheit = New System.Windows.Forms.ComboBox()
        Me.E_Gewicht = New System.Windows.Forms.NumericUpDown()
        Me.E_Breite = New System.Windows.Forms.NumericUpDown()
        Me.E_Höhe = New System.Windows.Forms.NumericUpDown()
        Me.E_Länge = New System.Windows.Forms.NumericUpDown()
        Me.E_Stückzahl = New System.Windows.Forms.NumericUpDown()
        Me.ET_Gewicht = New System.Windows.Forms.Label()
        Me.ET_Breite = New System.Windows.Forms.Label()
        Me.ET_Höhe = New System.Windows.Forms.Label()
        Me.ET_Länge = New System.Windows.Forms.Label()
        Me.ET_Stückzahl = New System.Windows.Forms.Label()
        Me.E_Bezeichnung2 = New System.Windows.Forms.TextBox()
        Me.ET_Bezeichnung2 = New System.Windows.Forms.Label()
        Me.E_Bezeichnung1 = New System.Windows.Forms.TextBox()
        Me.ET_Bezeichnung1 = New System.Windows.Forms.Label()
        Me.E_Positionsnummer = New System.Windows.Forms.TextBox()
        Me.ET_Positionsnummer = New System.Windows.Forms.Label()
        Me.E_aLängenEinheit = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.E_bLängenEinheit = New System.Windows.Forms.Label()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.P0 = New System.Windows.Forms.Panel()
        Me.E_PosAnzeige = New System.Windows.Forms.Label()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.E_1a = New System.Windows.Forms.NumericUpDown()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.E_ZeichnungNr = New System.Windows.Forms.TextBox()
        Me.ET_ZeichnungNr = New System.Windows.Forms.Label()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.B_5 = New System.Windows.Forms.Button()
        Me.P6 = New System.Windows.Forms.Panel()
        Me.P7 = New System.Windows.Forms.Panel()
        Me.P8 = New System.Windows.Forms.Panel()
        Me.P10 = New System.Windows.Forms.Panel()
        Me.P12 = New System.Windows.Forms.Panel()
        Me.P14 = New System.Windows.Forms.Panel()
        Me.E_Volumen = New System.Windows.Forms.NumericUpDown()
        Me.E_VolumenEinheit = New System.Windows.Forms.ComboBox()
        Me.ET_Volumen = New System.Windows.Forms.Label()
        Me.P18 = New System.Windows.Forms.Panel()
        Me.E_Material = New System.Windows.Forms.TextBox()
        Me.ET_Material = New System.Windows.Forms.Label()
        Me.P16 = New System.Windows.Forms.Panel()
        Me.E_Bemerkung = New System.Windows.Forms.TextBox()
        Me.ET_Bemerkung = New System.Windows.Forms.Label()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.PanelInfoLinie = New System.Windows.Forms.Panel()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTMassStab = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.E_Preis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Gewicht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Breite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Höhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Länge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_Stückzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.P0.SuspendLayout()
        Me.P1.SuspendLayout()
        CType(Me.E_1a, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P2.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P6.SuspendLayout()
        Me.P7.SuspendLayout()
        Me.P8.SuspendLayout()
        Me.P10.SuspendLayout()
        Me.P12.SuspendLayout()
        Me.P14.SuspendLayout()
        CType(Me.E_Volumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P18.SuspendLayout()
        Me.P16.SuspendLayout()
        Me.Wahl.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'E_PreisEinheit
        '
        Me.E_PreisEinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_PreisEinheit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_PreisEinheit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_PreisEinheit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_PreisEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_PreisEinheit.FormattingEnabled = True
        Me.E_PreisEinheit.ItemHeight = 13
        Me.E_PreisEinheit.Location = New System.Drawing.Point(283, 2)
        Me.E_PreisEinheit.Margin = New System.Windows.Forms.Padding(0)
        Me.E_PreisEinheit.Name = "E_PreisEinheit"
        Me.E_PreisEinheit.Size = New System.Drawing.Size(81, 21)
        Me.E_PreisEinheit.TabIndex = 7
        Me.E_PreisEinheit.TabStop = False
        Me.E_PreisEinheit.Tag = "13"
        '
        'E_Preis
        '
        Me.E_Preis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Preis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Preis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Preis.DecimalPlaces = 2
        Me.E_Preis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Preis.Location = New System.Drawing.Point(124, 4)
        Me.E_Preis.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Preis.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_Preis.Name = "E_Preis"
        Me.E_Preis.Size = New System.Drawing.Size(145, 16)
        Me.E_Preis.TabIndex = 13
        Me.E_Preis.TabStop = False
        Me.E_Preis.Tag = "12"
        Me.E_Preis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_Preis
        '
        Me.ET_Preis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Preis.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Preis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Preis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Preis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Preis.Location = New System.Drawing.Point(1, 4)
        Me.ET_Preis.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Preis.Name = "ET_Preis"
        Me.ET_Preis.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Preis.Size = New System.Drawing.Size(120, 16)
        Me.ET_Preis.TabIndex = 131
        Me.ET_Preis.Text = "ET_Preis"
        Me.ET_Preis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PosPlusAutomatisch
        '
        Me.PosPlusAutomatisch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosPlusAutomatisch.BackColor = System.Drawing.Color.Transparent
        Me.PosPlusAutomatisch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosPlusAutomatisch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosPlusAutomatisch.Location = New System.Drawing.Point(305, 4)
        Me.PosPlusAutomatisch.Margin = New System.Windows.Forms.Padding(0)
        Me.PosPlusAutomatisch.Name = "PosPlusAutomatisch"
        Me.PosPlusAutomatisch.Size = New System.Drawing.Size(16, 16)
        Me.PosPlusAutomatisch.TabIndex = 125
        Me.PosPlusAutomatisch.TabStop = False
        Me.PosPlusAutomatisch.UseVisualStyleBackColor = False
        '
        'E_GewichtsEinheit
        '
        Me.E_GewichtsEinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_GewichtsEinheit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_GewichtsEinheit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_GewichtsEinheit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_GewichtsEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_GewichtsEinheit.FormattingEnabled = True
        Me.E_GewichtsEinheit.ItemHeight = 13
        Me.E_GewichtsEinheit.Location = New System.Drawing.Point(283, 2)
        Me.E_GewichtsEinheit.Margin = New System.Windows.Forms.Padding(0)
        Me.E_GewichtsEinheit.Name = "E_GewichtsEinheit"
        Me.E_GewichtsEinheit.Size = New System.Drawing.Size(81, 21)
        Me.E_GewichtsEinheit.TabIndex = 5
        Me.E_GewichtsEinheit.TabStop = False
        Me.E_GewichtsEinheit.Tag = "11"
        '
        'E_LängenEinheit
        '
        Me.E_LängenEinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_LängenEinheit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_LängenEinheit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_LängenEinheit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_LängenEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_LängenEinheit.FormattingEnabled = True
        Me.E_LängenEinheit.Location = New System.Drawing.Point(284, 2)
        Me.E_LängenEinheit.Margin = New System.Windows.Forms.Padding(0)
        Me.E_LängenEinheit.MaxDropDownItems = 10
        Me.E_LängenEinheit.Name = "E_LängenEinheit"
        Me.E_LängenEinheit.Size = New System.Drawing.Size(80, 21)
        Me.E_LängenEinheit.TabIndex = 6
        Me.E_LängenEinheit.TabStop = False
        Me.E_LängenEinheit.Tag = "7"
        '
        'E_Gewicht
        '
        Me.E_Gewicht.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Gewicht.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Gewicht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Gewicht.DecimalPlaces = 3
        Me.E_Gewicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Gewicht.Location = New System.Drawing.Point(124, 4)
        Me.E_Gewicht.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Gewicht.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_Gewicht.Name = "E_Gewicht"
        Me.E_Gewicht.Size = New System.Drawing.Size(145, 16)
        Me.E_Gewicht.TabIndex = 9
        Me.E_Gewicht.TabStop = False
        Me.E_Gewicht.Tag = "10"
        Me.E_Gewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_Breite
        '
        Me.E_Breite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Breite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Breite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Breite.DecimalPlaces = 3
        Me.E_Breite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Breite.Location = New System.Drawing.Point(124, 4)
        Me.E_Breite.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Breite.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_Breite.Name = "E_Breite"
        Me.E_Breite.Size = New System.Drawing.Size(145, 16)
        Me.E_Breite.TabIndex = 7
        Me.E_Breite.TabStop = False
        Me.E_Breite.Tag = "8"
        Me.E_Breite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_Höhe
        '
        Me.E_Höhe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Höhe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Höhe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Höhe.DecimalPlaces = 3
        Me.E_Höhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Höhe.Location = New System.Drawing.Point(124, 4)
        Me.E_Höhe.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Höhe.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_Höhe.Name = "E_Höhe"
        Me.E_Höhe.Size = New System.Drawing.Size(145, 16)
        Me.E_Höhe.TabIndex = 8
        Me.E_Höhe.TabStop = False
        Me.E_Höhe.Tag = "9"
        Me.E_Höhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_Länge
        '
        Me.E_Länge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Länge.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Länge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Länge.DecimalPlaces = 3
        Me.E_Länge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Länge.Location = New System.Drawing.Point(124, 4)
        Me.E_Länge.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Länge.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_Länge.Name = "E_Länge"
        Me.E_Länge.Size = New System.Drawing.Size(145, 16)
        Me.E_Länge.TabIndex = 1
        Me.E_Länge.TabStop = False
        Me.E_Länge.Tag = "6"
        Me.E_Länge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TT.SetToolTip(Me.E_Länge, "7")
        '
        'E_Stückzahl
        '
        Me.E_Stückzahl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Stückzahl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Stückzahl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Stückzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Stückzahl.Location = New System.Drawing.Point(124, 4)
        Me.E_Stückzahl.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Stückzahl.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_Stückzahl.Name = "E_Stückzahl"
        Me.E_Stückzahl.Size = New System.Drawing.Size(145, 16)
        Me.E_Stückzahl.TabIndex = 4
        Me.E_Stückzahl.TabStop = False
        Me.E_Stückzahl.Tag = "5"
        '
        'ET_Gewicht
        '
        Me.ET_Gewicht.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Gewicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Gewicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Gewicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Gewicht.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Gewicht.Location = New System.Drawing.Point(1, 4)
        Me.ET_Gewicht.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Gewicht.Name = "ET_Gewicht"
        Me.ET_Gewicht.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Gewicht.Size = New System.Drawing.Size(120, 16)
        Me.ET_Gewicht.TabIndex = 106
        Me.ET_Gewicht.Text = "ET_Gewicht"
        Me.ET_Gewicht.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_Breite
        '
        Me.ET_Breite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Breite.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Breite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Breite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Breite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Breite.Location = New System.Drawing.Point(1, 4)
        Me.ET_Breite.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Breite.Name = "ET_Breite"
        Me.ET_Breite.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Breite.Size = New System.Drawing.Size(120, 16)
        Me.ET_Breite.TabIndex = 104
        Me.ET_Breite.Text = "ET_Breite"
        Me.ET_Breite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_Höhe
        '
        Me.ET_Höhe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Höhe.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Höhe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Höhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Höhe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Höhe.Location = New System.Drawing.Point(1, 5)
        Me.ET_Höhe.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Höhe.Name = "ET_Höhe"
        Me.ET_Höhe.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Höhe.Size = New System.Drawing.Size(120, 16)
        Me.ET_Höhe.TabIndex = 102
        Me.ET_Höhe.Text = "ET_Höhe"
        Me.ET_Höhe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_Länge
        '
        Me.ET_Länge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Länge.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Länge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Länge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Länge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Länge.Location = New System.Drawing.Point(1, 6)
        Me.ET_Länge.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Länge.Name = "ET_Länge"
        Me.ET_Länge.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Länge.Size = New System.Drawing.Size(120, 13)
        Me.ET_Länge.TabIndex = 100
        Me.ET_Länge.Text = "ET_Länge"
        Me.ET_Länge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_Stückzahl
        '
        Me.ET_Stückzahl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Stückzahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Stückzahl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Stückzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Stückzahl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Stückzahl.Location = New System.Drawing.Point(1, 4)
        Me.ET_Stückzahl.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Stückzahl.Name = "ET_Stückzahl"
        Me.ET_Stückzahl.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Stückzahl.Size = New System.Drawing.Size(120, 16)
        Me.ET_Stückzahl.TabIndex = 78
        Me.ET_Stückzahl.Text = "ET_Stückzahl"
        Me.ET_Stückzahl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Bezeichnung2
        '
        Me.E_Bezeichnung2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Bezeichnung2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Bezeichnung2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Bezeichnung2.Location = New System.Drawing.Point(124, 6)
        Me.E_Bezeichnung2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Bezeichnung2.Name = "E_Bezeichnung2"
        Me.E_Bezeichnung2.Size = New System.Drawing.Size(240, 13)
        Me.E_Bezeichnung2.TabIndex = 3
        Me.E_Bezeichnung2.TabStop = False
        Me.E_Bezeichnung2.Tag = "4"
        '
        'ET_Bezeichnung2
        '
        Me.ET_Bezeichnung2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ET_Bezeichnung2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Bezeichnung2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Bezeichnung2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Bezeichnung2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Bezeichnung2.Location = New System.Drawing.Point(1, 6)
        Me.ET_Bezeichnung2.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Bezeichnung2.Name = "ET_Bezeichnung2"
        Me.ET_Bezeichnung2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Bezeichnung2.Size = New System.Drawing.Size(120, 13)
        Me.ET_Bezeichnung2.TabIndex = 76
        Me.ET_Bezeichnung2.Text = "ET_Bezeichnung2"
        Me.ET_Bezeichnung2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Bezeichnung1
        '
        Me.E_Bezeichnung1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Bezeichnung1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Bezeichnung1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Bezeichnung1.Location = New System.Drawing.Point(124, 6)
        Me.E_Bezeichnung1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Bezeichnung1.Name = "E_Bezeichnung1"
        Me.E_Bezeichnung1.Size = New System.Drawing.Size(240, 13)
        Me.E_Bezeichnung1.TabIndex = 2
        Me.E_Bezeichnung1.TabStop = False
        Me.E_Bezeichnung1.Tag = "3"
        '
        'ET_Bezeichnung1
        '
        Me.ET_Bezeichnung1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ET_Bezeichnung1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Bezeichnung1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Bezeichnung1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Bezeichnung1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Bezeichnung1.Location = New System.Drawing.Point(1, 6)
        Me.ET_Bezeichnung1.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Bezeichnung1.Name = "ET_Bezeichnung1"
        Me.ET_Bezeichnung1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Bezeichnung1.Size = New System.Drawing.Size(120, 13)
        Me.ET_Bezeichnung1.TabIndex = 74
        Me.ET_Bezeichnung1.Text = "ET_Bezeichnung1"
        Me.ET_Bezeichnung1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_Positionsnummer
        '
        Me.E_Positionsnummer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Positionsnummer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Positionsnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Positionsnummer.Location = New System.Drawing.Point(124, 6)
        Me.E_Positionsnummer.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Positionsnummer.Name = "E_Positionsnummer"
        Me.E_Positionsnummer.Size = New System.Drawing.Size(169, 13)
        Me.E_Positionsnummer.TabIndex = 0
        Me.E_Positionsnummer.TabStop = False
        Me.E_Positionsnummer.Tag = "1"
        '
        'ET_Positionsnummer
        '
        Me.ET_Positionsnummer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Positionsnummer.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Positionsnummer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Positionsnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Positionsnummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Positionsnummer.Location = New System.Drawing.Point(1, 6)
        Me.ET_Positionsnummer.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Positionsnummer.Name = "ET_Positionsnummer"
        Me.ET_Positionsnummer.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Positionsnummer.Size = New System.Drawing.Size(120, 13)
        Me.ET_Positionsnummer.TabIndex = 70
        Me.ET_Positionsnummer.Text = "ET_Positionsnummer"
        Me.ET_Positionsnummer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_aLängenEinheit
        '
        Me.E_aLängenEinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_aLängenEinheit.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_aLängenEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_aLängenEinheit.Location = New System.Drawing.Point(286, 5)
        Me.E_aLängenEinheit.Margin = New System.Windows.Forms.Padding(0)
        Me.E_aLängenEinheit.Name = "E_aLängenEinheit"
        Me.E_aLängenEinheit.Size = New System.Drawing.Size(78, 15)
        Me.E_aLängenEinheit.TabIndex = 3
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'E_bLängenEinheit
        '
        Me.E_bLängenEinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_bLängenEinheit.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_bLängenEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_bLängenEinheit.Location = New System.Drawing.Point(286, 5)
        Me.E_bLängenEinheit.Margin = New System.Windows.Forms.Padding(0)
        Me.E_bLängenEinheit.Name = "E_bLängenEinheit"
        Me.E_bLängenEinheit.Size = New System.Drawing.Size(78, 15)
        Me.E_bLängenEinheit.TabIndex = 5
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
        Me.SC1.Panel1.Controls.Add(Me.P0)
        Me.SC1.Panel1.Controls.Add(Me.P1)
        Me.SC1.Panel1.Controls.Add(Me.P2)
        Me.SC1.Panel1.Controls.Add(Me.P3)
        Me.SC1.Panel1.Controls.Add(Me.P4)
        Me.SC1.Panel1.Controls.Add(Me.P5)
        Me.SC1.Panel1.Controls.Add(Me.P6)
        Me.SC1.Panel1.Controls.Add(Me.P7)
        Me.SC1.Panel1.Controls.Add(Me.P8)
        Me.SC1.Panel1.Controls.Add(Me.P10)
        Me.SC1.Panel1.Controls.Add(Me.P12)
        Me.SC1.Panel1.Controls.Add(Me.P14)
        Me.SC1.Panel1.Controls.Add(Me.P18)
        Me.SC1.Panel1.Controls.Add(Me.P16)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.PanelInfoLinie)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.SC1.Size = New System.Drawing.Size(564, 721)
        Me.SC1.SplitterDistance = 370
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 148
        '
        'P0
        '
        Me.P0.Controls.Add(Me.E_PosAnzeige)
        Me.P0.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P0.Location = New System.Drawing.Point(0, 312)
        Me.P0.Margin = New System.Windows.Forms.Padding(0)
        Me.P0.Name = "P0"
        Me.P0.Size = New System.Drawing.Size(370, 25)
        Me.P0.TabIndex = 154
        '
        'E_PosAnzeige
        '
        Me.E_PosAnzeige.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_PosAnzeige.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_PosAnzeige.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_PosAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_PosAnzeige.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.E_PosAnzeige.Location = New System.Drawing.Point(6, 6)
        Me.E_PosAnzeige.Margin = New System.Windows.Forms.Padding(3)
        Me.E_PosAnzeige.Name = "E_PosAnzeige"
        Me.E_PosAnzeige.Size = New System.Drawing.Size(358, 13)
        Me.E_PosAnzeige.TabIndex = 71
        Me.E_PosAnzeige.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P1
        '
        Me.P1.Controls.Add(Me.E_1a)
        Me.P1.Controls.Add(Me.E_Positionsnummer)
        Me.P1.Controls.Add(Me.PosPlusAutomatisch)
        Me.P1.Controls.Add(Me.ET_Positionsnummer)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P1.Location = New System.Drawing.Point(0, 337)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(370, 25)
        Me.P1.TabIndex = 143
        '
        'E_1a
        '
        Me.E_1a.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_1a.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_1a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_1a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_1a.Location = New System.Drawing.Point(321, 4)
        Me.E_1a.Margin = New System.Windows.Forms.Padding(0)
        Me.E_1a.Maximum = New Decimal(New Integer() {32000, 0, 0, 0})
        Me.E_1a.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.E_1a.Name = "E_1a"
        Me.E_1a.Size = New System.Drawing.Size(43, 16)
        Me.E_1a.TabIndex = 126
        Me.E_1a.TabStop = False
        Me.E_1a.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'P2
        '
        Me.P2.Controls.Add(Me.E_ZeichnungNr)
        Me.P2.Controls.Add(Me.ET_ZeichnungNr)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P2.Location = New System.Drawing.Point(0, 362)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(370, 25)
        Me.P2.TabIndex = 144
        '
        'E_ZeichnungNr
        '
        Me.E_ZeichnungNr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_ZeichnungNr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_ZeichnungNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_ZeichnungNr.Location = New System.Drawing.Point(124, 6)
        Me.E_ZeichnungNr.Margin = New System.Windows.Forms.Padding(0)
        Me.E_ZeichnungNr.Name = "E_ZeichnungNr"
        Me.E_ZeichnungNr.Size = New System.Drawing.Size(240, 13)
        Me.E_ZeichnungNr.TabIndex = 1
        Me.E_ZeichnungNr.TabStop = False
        Me.E_ZeichnungNr.Tag = "2"
        '
        'ET_ZeichnungNr
        '
        Me.ET_ZeichnungNr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_ZeichnungNr.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_ZeichnungNr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_ZeichnungNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_ZeichnungNr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_ZeichnungNr.Location = New System.Drawing.Point(1, 6)
        Me.ET_ZeichnungNr.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_ZeichnungNr.Name = "ET_ZeichnungNr"
        Me.ET_ZeichnungNr.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_ZeichnungNr.Size = New System.Drawing.Size(120, 13)
        Me.ET_ZeichnungNr.TabIndex = 72
        Me.ET_ZeichnungNr.Text = "ET_ZeichnungNr"
        Me.ET_ZeichnungNr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P3
        '
        Me.P3.Controls.Add(Me.E_Bezeichnung1)
        Me.P3.Controls.Add(Me.ET_Bezeichnung1)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P3.Location = New System.Drawing.Point(0, 387)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(370, 25)
        Me.P3.TabIndex = 145
        '
        'P4
        '
        Me.P4.Controls.Add(Me.E_Bezeichnung2)
        Me.P4.Controls.Add(Me.ET_Bezeichnung2)
        Me.P4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P4.Location = New System.Drawing.Point(0, 412)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(370, 25)
        Me.P4.TabIndex = 146
        '
        'P5
        '
        Me.P5.Controls.Add(Me.B_5)
        Me.P5.Controls.Add(Me.E_Stückzahl)
        Me.P5.Controls.Add(Me.ET_Stückzahl)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P5.Location = New System.Drawing.Point(0, 437)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(370, 25)
        Me.P5.TabIndex = 147
        '
        'B_5
        '
        Me.B_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_5.Location = New System.Drawing.Point(306, 2)
        Me.B_5.Margin = New System.Windows.Forms.Padding(0)
        Me.B_5.Name = "B_5"
        Me.B_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_5.Size = New System.Drawing.Size(58, 21)
        Me.B_5.TabIndex = 162
        Me.B_5.Text = "<<     1x"
        Me.B_5.UseVisualStyleBackColor = False
        '
        'P6
        '
        Me.P6.Controls.Add(Me.E_LängenEinheit)
        Me.P6.Controls.Add(Me.E_Länge)
        Me.P6.Controls.Add(Me.ET_Länge)
        Me.P6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P6.Location = New System.Drawing.Point(0, 462)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(370, 25)
        Me.P6.TabIndex = 148
        '
        'P7
        '
        Me.P7.Controls.Add(Me.E_aLängenEinheit)
        Me.P7.Controls.Add(Me.E_Breite)
        Me.P7.Controls.Add(Me.ET_Breite)
        Me.P7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P7.Location = New System.Drawing.Point(0, 487)
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(370, 25)
        Me.P7.TabIndex = 149
        '
        'P8
        '
        Me.P8.Controls.Add(Me.E_bLängenEinheit)
        Me.P8.Controls.Add(Me.E_Höhe)
        Me.P8.Controls.Add(Me.ET_Höhe)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P8.Location = New System.Drawing.Point(0, 512)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(370, 25)
        Me.P8.TabIndex = 150
        '
        'P10
        '
        Me.P10.Controls.Add(Me.E_GewichtsEinheit)
        Me.P10.Controls.Add(Me.E_Gewicht)
        Me.P10.Controls.Add(Me.ET_Gewicht)
        Me.P10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P10.Location = New System.Drawing.Point(0, 537)
        Me.P10.Name = "P10"
        Me.P10.Size = New System.Drawing.Size(370, 25)
        Me.P10.TabIndex = 151
        '
        'P12
        '
        Me.P12.Controls.Add(Me.E_Preis)
        Me.P12.Controls.Add(Me.E_PreisEinheit)
        Me.P12.Controls.Add(Me.ET_Preis)
        Me.P12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P12.Location = New System.Drawing.Point(0, 562)
        Me.P12.Name = "P12"
        Me.P12.Size = New System.Drawing.Size(370, 25)
        Me.P12.TabIndex = 152
        '
        'P14
        '
        Me.P14.Controls.Add(Me.E_Volumen)
        Me.P14.Controls.Add(Me.E_VolumenEinheit)
        Me.P14.Controls.Add(Me.ET_Volumen)
        Me.P14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P14.Location = New System.Drawing.Point(0, 587)
        Me.P14.Name = "P14"
        Me.P14.Size = New System.Drawing.Size(370, 25)
        Me.P14.TabIndex = 157
        '
        'E_Volumen
        '
        Me.E_Volumen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Volumen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Volumen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_Volumen.DecimalPlaces = 2
        Me.E_Volumen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Volumen.Location = New System.Drawing.Point(124, 4)
        Me.E_Volumen.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Volumen.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_Volumen.Name = "E_Volumen"
        Me.E_Volumen.Size = New System.Drawing.Size(145, 16)
        Me.E_Volumen.TabIndex = 15
        Me.E_Volumen.TabStop = False
        Me.E_Volumen.Tag = "14"
        Me.E_Volumen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_VolumenEinheit
        '
        Me.E_VolumenEinheit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_VolumenEinheit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_VolumenEinheit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.E_VolumenEinheit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_VolumenEinheit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_VolumenEinheit.FormattingEnabled = True
        Me.E_VolumenEinheit.ItemHeight = 13
        Me.E_VolumenEinheit.Location = New System.Drawing.Point(284, 2)
        Me.E_VolumenEinheit.Margin = New System.Windows.Forms.Padding(0)
        Me.E_VolumenEinheit.Name = "E_VolumenEinheit"
        Me.E_VolumenEinheit.Size = New System.Drawing.Size(80, 21)
        Me.E_VolumenEinheit.TabIndex = 9
        Me.E_VolumenEinheit.TabStop = False
        Me.E_VolumenEinheit.Tag = "15"
        '
        'ET_Volumen
        '
        Me.ET_Volumen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Volumen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Volumen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_Volumen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Volumen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Volumen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Volumen.Location = New System.Drawing.Point(1, 4)
        Me.ET_Volumen.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Volumen.Name = "ET_Volumen"
        Me.ET_Volumen.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Volumen.Size = New System.Drawing.Size(120, 16)
        Me.ET_Volumen.TabIndex = 134
        Me.ET_Volumen.Text = "ET_Volumen"
        Me.ET_Volumen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P18
        '
        Me.P18.Controls.Add(Me.E_Material)
        Me.P18.Controls.Add(Me.ET_Material)
        Me.P18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P18.Location = New System.Drawing.Point(0, 612)
        Me.P18.Name = "P18"
        Me.P18.Size = New System.Drawing.Size(370, 25)
        Me.P18.TabIndex = 158
        '
        'E_Material
        '
        Me.E_Material.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_Material.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Material.Location = New System.Drawing.Point(124, 6)
        Me.E_Material.Margin = New System.Windows.Forms.Padding(0)
        Me.E_Material.Name = "E_Material"
        Me.E_Material.Size = New System.Drawing.Size(240, 13)
        Me.E_Material.TabIndex = 1
        Me.E_Material.TabStop = False
        Me.E_Material.Tag = "16"
        '
        'ET_Material
        '
        Me.ET_Material.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_Material.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Material.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Material.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Material.Location = New System.Drawing.Point(1, 6)
        Me.ET_Material.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_Material.Name = "ET_Material"
        Me.ET_Material.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_Material.Size = New System.Drawing.Size(120, 13)
        Me.ET_Material.TabIndex = 72
        Me.ET_Material.Text = "ET_Material"
        Me.ET_Material.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P16
        '
        Me.P16.Controls.Add(Me.E_Bemerkung)
        Me.P16.Controls.Add(Me.ET_Bemerkung)
        Me.P16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P16.Location = New System.Drawing.Point(0, 637)
        Me.P16.Name = "P16"
        Me.P16.Padding = New System.Windows.Forms.Padding(4)
        Me.P16.Size = New System.Drawing.Size(370, 81)
        Me.P16.TabIndex = 158
        '
        'E_Bemerkung
        '
        Me.E_Bemerkung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_Bemerkung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.E_Bemerkung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_Bemerkung.Location = New System.Drawing.Point(4, 19)
        Me.E_Bemerkung.MaxLength = 150
        Me.E_Bemerkung.Multiline = True
        Me.E_Bemerkung.Name = "E_Bemerkung"
        Me.E_Bemerkung.Size = New System.Drawing.Size(362, 58)
        Me.E_Bemerkung.TabIndex = 17
        Me.E_Bemerkung.TabStop = False
        Me.E_Bemerkung.Tag = "17"
        '
        'ET_Bemerkung
        '
        Me.ET_Bemerkung.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_Bemerkung.Dock = System.Windows.Forms.DockStyle.Top
        Me.ET_Bemerkung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_Bemerkung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_Bemerkung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_Bemerkung.Location = New System.Drawing.Point(4, 4)
        Me.ET_Bemerkung.Margin = New System.Windows.Forms.Padding(0)
        Me.ET_Bemerkung.Name = "ET_Bemerkung"
        Me.ET_Bemerkung.Size = New System.Drawing.Size(362, 15)
        Me.ET_Bemerkung.TabIndex = 80
        Me.ET_Bemerkung.Text = "ET_16"
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(60, 60)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(370, 94)
        Me.Wahl.TabIndex = 166
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = CType(resources.GetObject("Wahl1.Image"), System.Drawing.Image)
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(50, 10, 10, 10)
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
        Me.Wahl2.Image = CType(resources.GetObject("Wahl2.Image"), System.Drawing.Image)
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(10)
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
        Me.Wahl3.Image = My.Resources.Resources._1Ü_2S_POS_3Dalle
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(10)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(80, 80)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PanelInfoLinie
        '
        Me.PanelInfoLinie.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.PanelInfoLinie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelInfoLinie.Location = New System.Drawing.Point(0, 718)
        Me.PanelInfoLinie.Name = "PanelInfoLinie"
        Me.PanelInfoLinie.Size = New System.Drawing.Size(370, 3)
        Me.PanelInfoLinie.TabIndex = 150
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
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 26)
        Me.mnuTsErw.Visible = False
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
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 26)
        '
        'mnuTS
        '
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2, Me.mnuTMassStab, Me.mnuTsErw})
        Me.mnuTS.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.mnuTS.Location = New System.Drawing.Point(1, 722)
        Me.mnuTS.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(564, 40)
        Me.mnuTS.TabIndex = 147
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = CType(resources.GetObject("mnuTsAus.Image"), System.Drawing.Image)
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 26)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 26)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = CType(resources.GetObject("mnuTsMin.Image"), System.Drawing.Image)
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 26)
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = CType(resources.GetObject("mnuTsOK0.Image"), System.Drawing.Image)
        Me.mnuTsOK0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK0.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        Me.mnuTsOK0.Size = New System.Drawing.Size(36, 36)
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = CType(resources.GetObject("mnuTsOK1.Image"), System.Drawing.Image)
        Me.mnuTsOK1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        Me.mnuTsOK1.Size = New System.Drawing.Size(36, 36)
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
        Me.mnuTsOk2.Size = New System.Drawing.Size(36, 36)
        '
        'mnuTMassStab
        '
        Me.mnuTMassStab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTMassStab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTMassStab.Image = CType(resources.GetObject("mnuTMassStab.Image"), System.Drawing.Image)
        Me.mnuTMassStab.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTMassStab.Margin = New System.Windows.Forms.Padding(15, 5, 0, 5)
        Me.mnuTMassStab.Name = "mnuTMassStab"
        Me.mnuTMassStab.Size = New System.Drawing.Size(106, 26)
        Me.mnuTMassStab.Text = "mnuTMassStab"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(1, 719)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(564, 3)
        Me.Panel1.TabIndex = 151
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 152
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Pos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(566, 763)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(50, 39)
        Me.Name = "Pos"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "POS"
        CType(Me.E_Preis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Gewicht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Breite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Höhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Länge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_Stückzahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.Panel1.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.P0.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        CType(Me.E_1a, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P2.ResumeLayout(False)
        Me.P2.PerformLayout()
        Me.P3.ResumeLayout(False)
        Me.P3.PerformLayout()
        Me.P4.ResumeLayout(False)
        Me.P4.PerformLayout()
        Me.P5.ResumeLayout(False)
        Me.P6.ResumeLayout(False)
        Me.P7.ResumeLayout(False)
        Me.P8.ResumeLayout(False)
        Me.P10.ResumeLayout(False)
        Me.P12.ResumeLayout(False)
        Me.P14.ResumeLayout(False)
        CType(Me.E_Volumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P18.ResumeLayout(False)
        Me.P18.PerformLayout()
        Me.P16.ResumeLayout(False)
        Me.P16.PerformLayout()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub

End Class
End Namespace
