Namespace ZendeRo_Win_25
Partial Class Toleranzen
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Toleranzen))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.WahlC = New System.Windows.Forms.ToolStrip
        Me.WahlC1 = New System.Windows.Forms.ToolStripButton
        Me.WahlC2 = New System.Windows.Forms.ToolStripButton
        Me.WahlC3 = New System.Windows.Forms.ToolStripButton
        Me.WahlC4 = New System.Windows.Forms.ToolStripButton
        Me.WahlC5 = New System.Windows.Forms.ToolStripButton
        Me.WahlC6 = New System.Windows.Forms.ToolStripButton
        Me.WahlC7 = New System.Windows.Forms.ToolStripButton
        Me.WahlC8 = New System.Windows.Forms.ToolStripButton
        Me.mnuFarbeEingabe = New System.Windows.Forms.ToolStripComboBox
        Me.ToleranzFarbeT = New System.Windows.Forms.Label
        Me.L3 = New System.Windows.Forms.DataGridView
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SP3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SP4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Browser = New System.Windows.Forms.TreeView
        Me.Eingabe_0 = New System.Windows.Forms.ComboBox
        Me.Eingabe_1 = New System.Windows.Forms.ComboBox
        Me.Eingabe_2 = New System.Windows.Forms.ComboBox
        Me.Liste_NK_5 = New System.Windows.Forms.RadioButton
        Me.Liste_NK_4 = New System.Windows.Forms.RadioButton
        Me.Liste_NK_3 = New System.Windows.Forms.RadioButton
        Me.Liste_NK_2 = New System.Windows.Forms.RadioButton
        Me.Liste_NK_1 = New System.Windows.Forms.RadioButton
        Me.ListenTextNachkommaStellenT = New System.Windows.Forms.Label
        Me.SHW_100 = New System.Windows.Forms.RadioButton
        Me.SHW_70 = New System.Windows.Forms.RadioButton
        Me.SHW_50 = New System.Windows.Forms.RadioButton
        Me.SHW_35 = New System.Windows.Forms.RadioButton
        Me.SHW_25 = New System.Windows.Forms.RadioButton
        Me.LW2 = New System.Windows.Forms.RadioButton
        Me.LW1 = New System.Windows.Forms.RadioButton
        Me.ListenArtT = New System.Windows.Forms.Label
        Me.ListenTextHöheT = New System.Windows.Forms.Label
        Me.mnuTS = New System.Windows.Forms.ToolStrip
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton
        Me.mnuTMassStab = New System.Windows.Forms.ToolStripButton
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton
        Me.SC1 = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Eingabe = New System.Windows.Forms.Panel
        Me.Anzeige = New System.Windows.Forms.PictureBox
        Me.Liste = New System.Windows.Forms.Panel
        Me.nurIso = New System.Windows.Forms.CheckBox
        Me.Wahl = New System.Windows.Forms.ToolStrip
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton
        Me.Tabell = New System.Windows.Forms.Panel
        Me.L2 = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L1 = New System.Windows.Forms.ComboBox
        Me.TolerranzText = New System.Windows.Forms.Panel
        Me.TolerranzListe = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.StatusPanele = New System.Windows.Forms.Panel
        Me.ESC = New System.Windows.Forms.Button
        Me.WahlC.SuspendLayout()
        CType(Me.L3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Eingabe.SuspendLayout()
        CType(Me.Anzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Liste.SuspendLayout()
        Me.Wahl.SuspendLayout()
        Me.Tabell.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TolerranzText.SuspendLayout()
        Me.TolerranzListe.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'WahlC
        '
        Me.WahlC.AutoSize = False
        Me.WahlC.BackColor = System.Drawing.Color.Transparent
        Me.WahlC.Dock = System.Windows.Forms.DockStyle.None
        Me.WahlC.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlC.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.WahlC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlC1, Me.WahlC2, Me.WahlC3, Me.WahlC4, Me.WahlC5, Me.WahlC6, Me.WahlC7, Me.WahlC8, Me.mnuFarbeEingabe})
        Me.WahlC.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlC.Location = New System.Drawing.Point(9, 70)
        Me.WahlC.Name = "WahlC"
        Me.WahlC.Padding = New System.Windows.Forms.Padding(2)
        Me.WahlC.Size = New System.Drawing.Size(337, 33)
        Me.WahlC.TabIndex = 44
        Me.WahlC.Text = "WahlC"
        '
        'WahlC1
        '
        Me.WahlC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.WahlC1.CheckOnClick = True
        Me.WahlC1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC1.Image = My.Resources.Resources.Layer_F1
        Me.WahlC1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC1.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC1.Name = "WahlC1"
        Me.WahlC1.Size = New System.Drawing.Size(23, 20)
        '
        'WahlC2
        '
        Me.WahlC2.CheckOnClick = True
        Me.WahlC2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC2.Image = My.Resources.Resources.Layer_F2
        Me.WahlC2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC2.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC2.Name = "WahlC2"
        Me.WahlC2.Size = New System.Drawing.Size(23, 20)
        '
        'WahlC3
        '
        Me.WahlC3.CheckOnClick = True
        Me.WahlC3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC3.Image = My.Resources.Resources.Layer_F3
        Me.WahlC3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC3.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC3.Name = "WahlC3"
        Me.WahlC3.Size = New System.Drawing.Size(23, 20)
        '
        'WahlC4
        '
        Me.WahlC4.CheckOnClick = True
        Me.WahlC4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC4.Image = My.Resources.Resources.Layer_F4
        Me.WahlC4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC4.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC4.Name = "WahlC4"
        Me.WahlC4.Size = New System.Drawing.Size(23, 20)
        '
        'WahlC5
        '
        Me.WahlC5.CheckOnClick = True
        Me.WahlC5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC5.Image = My.Resources.Resources.Layer_F5
        Me.WahlC5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC5.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC5.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC5.Name = "WahlC5"
        Me.WahlC5.Size = New System.Drawing.Size(23, 20)
        '
        'WahlC6
        '
        Me.WahlC6.CheckOnClick = True
        Me.WahlC6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC6.Image = My.Resources.Resources.Layer_F6
        Me.WahlC6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC6.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC6.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC6.Name = "WahlC6"
        Me.WahlC6.Size = New System.Drawing.Size(23, 20)
        '
        'WahlC7
        '
        Me.WahlC7.CheckOnClick = True
        Me.WahlC7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC7.Image = My.Resources.Resources.Layer_F7
        Me.WahlC7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC7.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC7.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC7.Name = "WahlC7"
        Me.WahlC7.Size = New System.Drawing.Size(23, 20)
        '
        'WahlC8
        '
        Me.WahlC8.CheckOnClick = True
        Me.WahlC8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC8.Image = My.Resources.Resources.Layer_F8
        Me.WahlC8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC8.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC8.Margin = New System.Windows.Forms.Padding(5)
        Me.WahlC8.Name = "WahlC8"
        Me.WahlC8.Size = New System.Drawing.Size(23, 20)
        Me.WahlC8.Text = ""
        '
        'mnuFarbeEingabe
        '
        Me.mnuFarbeEingabe.AutoSize = False
        Me.mnuFarbeEingabe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuFarbeEingabe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mnuFarbeEingabe.MaxDropDownItems = 15
        Me.mnuFarbeEingabe.Name = "mnuFarbeEingabe"
        Me.mnuFarbeEingabe.Size = New System.Drawing.Size(65, 23)
        '
        'ToleranzFarbeT
        '
        Me.ToleranzFarbeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ToleranzFarbeT.Cursor = System.Windows.Forms.Cursors.Default
        Me.ToleranzFarbeT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ToleranzFarbeT.Location = New System.Drawing.Point(5, 13)
        Me.ToleranzFarbeT.Name = "ToleranzFarbeT"
        Me.ToleranzFarbeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToleranzFarbeT.Size = New System.Drawing.Size(344, 98)
        Me.ToleranzFarbeT.TabIndex = 43
        Me.ToleranzFarbeT.Text = "Farbe der Toleranz"
        '
        'L3
        '
        Me.L3.AllowUserToAddRows = False
        Me.L3.AllowUserToDeleteRows = False
        Me.L3.AllowUserToResizeColumns = False
        Me.L3.AllowUserToResizeRows = False
        Me.L3.BackgroundColor = System.Drawing.Color.White
        Me.L3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.L3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2, Me.SP3, Me.SP4})
        Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L3.Location = New System.Drawing.Point(0, 0)
        Me.L3.Margin = New System.Windows.Forms.Padding(0)
        Me.L3.MultiSelect = False
        Me.L3.Name = "L3"
        Me.L3.RowHeadersVisible = False
        Me.L3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.L3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L3.Size = New System.Drawing.Size(288, 139)
        Me.L3.TabIndex = 46
        '
        'SP1
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.NullValue = "-"
        Me.SP1.DefaultCellStyle = DataGridViewCellStyle6
        Me.SP1.Frozen = True
        Me.SP1.HeaderText = "Maß"
        Me.SP1.Name = "SP1"
        Me.SP1.Width = 55
        '
        'SP2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SP2.DefaultCellStyle = DataGridViewCellStyle7
        Me.SP2.HeaderText = "SP2"
        Me.SP2.Name = "SP2"
        Me.SP2.Width = 40
        '
        'SP3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N5"
        DataGridViewCellStyle8.NullValue = "-"
        Me.SP3.DefaultCellStyle = DataGridViewCellStyle8
        Me.SP3.HeaderText = "SP3"
        Me.SP3.Name = "SP3"
        Me.SP3.Width = 88
        '
        'SP4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N5"
        DataGridViewCellStyle9.NullValue = "-"
        Me.SP4.DefaultCellStyle = DataGridViewCellStyle9
        Me.SP4.HeaderText = "SP4"
        Me.SP4.Name = "SP4"
        Me.SP4.Width = 88
        '
        'Browser
        '
        Me.Browser.BackColor = System.Drawing.Color.White
        Me.Browser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Browser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Browser.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Browser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Browser.HotTracking = True
        Me.Browser.Indent = 5
        Me.Browser.ItemHeight = 18
        Me.Browser.LineColor = System.Drawing.Color.Silver
        Me.Browser.Location = New System.Drawing.Point(0, 357)
        Me.Browser.Margin = New System.Windows.Forms.Padding(0)
        Me.Browser.Name = "Browser"
        Me.Browser.ShowNodeToolTips = True
        Me.Browser.Size = New System.Drawing.Size(288, 77)
        Me.Browser.TabIndex = 35
        '
        'Eingabe_0
        '
        Me.Eingabe_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Eingabe_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_0.FormattingEnabled = True
        Me.Eingabe_0.Location = New System.Drawing.Point(128, 42)
        Me.Eingabe_0.MaxDropDownItems = 10
        Me.Eingabe_0.Name = "Eingabe_0"
        Me.Eingabe_0.Size = New System.Drawing.Size(118, 28)
        Me.Eingabe_0.Sorted = True
        Me.Eingabe_0.TabIndex = 27
        '
        'Eingabe_1
        '
        Me.Eingabe_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Eingabe_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_1.FormattingEnabled = True
        Me.Eingabe_1.Location = New System.Drawing.Point(128, 74)
        Me.Eingabe_1.MaxDropDownItems = 10
        Me.Eingabe_1.Name = "Eingabe_1"
        Me.Eingabe_1.Size = New System.Drawing.Size(118, 28)
        Me.Eingabe_1.Sorted = True
        Me.Eingabe_1.TabIndex = 26
        '
        'Eingabe_2
        '
        Me.Eingabe_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Eingabe_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_2.FormattingEnabled = True
        Me.Eingabe_2.Location = New System.Drawing.Point(128, 106)
        Me.Eingabe_2.MaxDropDownItems = 10
        Me.Eingabe_2.Name = "Eingabe_2"
        Me.Eingabe_2.Size = New System.Drawing.Size(118, 28)
        Me.Eingabe_2.Sorted = True
        Me.Eingabe_2.TabIndex = 25
        '
        'Liste_NK_5
        '
        Me.Liste_NK_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_5.FlatAppearance.BorderSize = 0
        Me.Liste_NK_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_5.Location = New System.Drawing.Point(265, 36)
        Me.Liste_NK_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_5.Name = "Liste_NK_5"
        Me.Liste_NK_5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_5.Size = New System.Drawing.Size(59, 28)
        Me.Liste_NK_5.TabIndex = 53
        Me.Liste_NK_5.Text = "5"
        Me.Liste_NK_5.UseVisualStyleBackColor = False
        '
        'Liste_NK_4
        '
        Me.Liste_NK_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_4.FlatAppearance.BorderSize = 0
        Me.Liste_NK_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_4.Location = New System.Drawing.Point(204, 36)
        Me.Liste_NK_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_4.Name = "Liste_NK_4"
        Me.Liste_NK_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_4.Size = New System.Drawing.Size(53, 28)
        Me.Liste_NK_4.TabIndex = 52
        Me.Liste_NK_4.Text = "4"
        Me.Liste_NK_4.UseVisualStyleBackColor = False
        '
        'Liste_NK_3
        '
        Me.Liste_NK_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_3.FlatAppearance.BorderSize = 0
        Me.Liste_NK_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_3.Location = New System.Drawing.Point(143, 36)
        Me.Liste_NK_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_3.Name = "Liste_NK_3"
        Me.Liste_NK_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_3.Size = New System.Drawing.Size(53, 28)
        Me.Liste_NK_3.TabIndex = 50
        Me.Liste_NK_3.Text = "3"
        Me.Liste_NK_3.UseVisualStyleBackColor = False
        '
        'Liste_NK_2
        '
        Me.Liste_NK_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_2.FlatAppearance.BorderSize = 0
        Me.Liste_NK_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_2.Location = New System.Drawing.Point(82, 36)
        Me.Liste_NK_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_2.Name = "Liste_NK_2"
        Me.Liste_NK_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_2.Size = New System.Drawing.Size(53, 28)
        Me.Liste_NK_2.TabIndex = 49
        Me.Liste_NK_2.Text = "2"
        Me.Liste_NK_2.UseVisualStyleBackColor = False
        '
        'Liste_NK_1
        '
        Me.Liste_NK_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_1.FlatAppearance.BorderSize = 0
        Me.Liste_NK_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_1.Location = New System.Drawing.Point(21, 36)
        Me.Liste_NK_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_1.Name = "Liste_NK_1"
        Me.Liste_NK_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_1.Size = New System.Drawing.Size(53, 28)
        Me.Liste_NK_1.TabIndex = 48
        Me.Liste_NK_1.Text = "1"
        Me.Liste_NK_1.UseVisualStyleBackColor = False
        '
        'ListenTextNachkommaStellenT
        '
        Me.ListenTextNachkommaStellenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListenTextNachkommaStellenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ListenTextNachkommaStellenT.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListenTextNachkommaStellenT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ListenTextNachkommaStellenT.Location = New System.Drawing.Point(7, 7)
        Me.ListenTextNachkommaStellenT.Margin = New System.Windows.Forms.Padding(0)
        Me.ListenTextNachkommaStellenT.Name = "ListenTextNachkommaStellenT"
        Me.ListenTextNachkommaStellenT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListenTextNachkommaStellenT.Size = New System.Drawing.Size(338, 22)
        Me.ListenTextNachkommaStellenT.TabIndex = 54
        Me.ListenTextNachkommaStellenT.Text = "Nachkommastellen der Liste"
        Me.ListenTextNachkommaStellenT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SHW_100
        '
        Me.SHW_100.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_100.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_100.FlatAppearance.BorderSize = 0
        Me.SHW_100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_100.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_100.Location = New System.Drawing.Point(265, 36)
        Me.SHW_100.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_100.Name = "SHW_100"
        Me.SHW_100.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_100.Size = New System.Drawing.Size(60, 22)
        Me.SHW_100.TabIndex = 53
        Me.SHW_100.Tag = "10"
        Me.SHW_100.Text = "10,0"
        Me.SHW_100.UseVisualStyleBackColor = False
        '
        'SHW_70
        '
        Me.SHW_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_70.FlatAppearance.BorderSize = 0
        Me.SHW_70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_70.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_70.Location = New System.Drawing.Point(204, 36)
        Me.SHW_70.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_70.Name = "SHW_70"
        Me.SHW_70.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_70.Size = New System.Drawing.Size(50, 22)
        Me.SHW_70.TabIndex = 52
        Me.SHW_70.Tag = "7"
        Me.SHW_70.Text = "7,0"
        Me.SHW_70.UseVisualStyleBackColor = False
        '
        'SHW_50
        '
        Me.SHW_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_50.FlatAppearance.BorderSize = 0
        Me.SHW_50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_50.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_50.Location = New System.Drawing.Point(143, 38)
        Me.SHW_50.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_50.Name = "SHW_50"
        Me.SHW_50.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_50.Size = New System.Drawing.Size(50, 22)
        Me.SHW_50.TabIndex = 50
        Me.SHW_50.Tag = "5"
        Me.SHW_50.Text = "5,0"
        Me.SHW_50.UseVisualStyleBackColor = False
        '
        'SHW_35
        '
        Me.SHW_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_35.FlatAppearance.BorderSize = 0
        Me.SHW_35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_35.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_35.Location = New System.Drawing.Point(82, 36)
        Me.SHW_35.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_35.Name = "SHW_35"
        Me.SHW_35.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_35.Size = New System.Drawing.Size(50, 22)
        Me.SHW_35.TabIndex = 49
        Me.SHW_35.Tag = "3,5"
        Me.SHW_35.Text = "3,5"
        Me.SHW_35.UseVisualStyleBackColor = False
        '
        'SHW_25
        '
        Me.SHW_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_25.FlatAppearance.BorderSize = 0
        Me.SHW_25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_25.Location = New System.Drawing.Point(21, 36)
        Me.SHW_25.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_25.Name = "SHW_25"
        Me.SHW_25.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_25.Size = New System.Drawing.Size(50, 22)
        Me.SHW_25.TabIndex = 48
        Me.SHW_25.Tag = "2,5"
        Me.SHW_25.Text = "2,5"
        Me.SHW_25.UseVisualStyleBackColor = False
        '
        'LW2
        '
        Me.LW2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LW2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LW2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LW2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LW2.Location = New System.Drawing.Point(21, 63)
        Me.LW2.Name = "LW2"
        Me.LW2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LW2.Size = New System.Drawing.Size(324, 22)
        Me.LW2.TabIndex = 47
        Me.LW2.Text = "Höchst- und Mindestmaß"
        Me.LW2.UseVisualStyleBackColor = False
        '
        'LW1
        '
        Me.LW1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LW1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LW1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LW1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LW1.Location = New System.Drawing.Point(21, 36)
        Me.LW1.Name = "LW1"
        Me.LW1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LW1.Size = New System.Drawing.Size(324, 22)
        Me.LW1.TabIndex = 46
        Me.LW1.Text = "Oberes und unteres Abmaß"
        Me.LW1.UseVisualStyleBackColor = False
        '
        'ListenArtT
        '
        Me.ListenArtT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListenArtT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ListenArtT.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListenArtT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ListenArtT.Location = New System.Drawing.Point(6, 7)
        Me.ListenArtT.Name = "ListenArtT"
        Me.ListenArtT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListenArtT.Size = New System.Drawing.Size(338, 22)
        Me.ListenArtT.TabIndex = 45
        Me.ListenArtT.Text = "Art der Liste"
        Me.ListenArtT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListenTextHöheT
        '
        Me.ListenTextHöheT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListenTextHöheT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ListenTextHöheT.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListenTextHöheT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ListenTextHöheT.Location = New System.Drawing.Point(7, 7)
        Me.ListenTextHöheT.Name = "ListenTextHöheT"
        Me.ListenTextHöheT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListenTextHöheT.Size = New System.Drawing.Size(338, 22)
        Me.ListenTextHöheT.TabIndex = 51
        Me.ListenTextHöheT.Text = "Texthöhe der Liste"
        Me.ListenTextHöheT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsOK0, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTMassStab, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 677)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.Size = New System.Drawing.Size(643, 42)
        Me.mnuTS.TabIndex = 75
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
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = CType(resources.GetObject("mnuTsAus.Image"), System.Drawing.Image)
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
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
        Me.mnuStVideo.Image = My.Resources.Resources.mnuStVideo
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
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Panel3)
        Me.SC1.Panel1.Controls.Add(Me.Eingabe)
        Me.SC1.Panel1.Controls.Add(Me.Browser)
        Me.SC1.Panel1.Controls.Add(Me.Liste)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.Tabell)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.TolerranzText)
        Me.SC1.Panel2.Controls.Add(Me.TolerranzListe)
        Me.SC1.Size = New System.Drawing.Size(643, 676)
        Me.SC1.SplitterDistance = 288
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 79
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 125)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(288, 3)
        Me.Panel3.TabIndex = 56
        '
        'Eingabe
        '
        Me.Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Eingabe.Controls.Add(Me.Eingabe_0)
        Me.Eingabe.Controls.Add(Me.Eingabe_2)
        Me.Eingabe.Controls.Add(Me.Eingabe_1)
        Me.Eingabe.Controls.Add(Me.Anzeige)
        Me.Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Eingabe.Location = New System.Drawing.Point(0, 150)
        Me.Eingabe.Name = "Eingabe"
        Me.Eingabe.Size = New System.Drawing.Size(288, 207)
        Me.Eingabe.TabIndex = 51
        '
        'Anzeige
        '
        Me.Anzeige.BackColor = System.Drawing.Color.Transparent
        Me.Anzeige.Image = My.Resources.Resources.TolA_1
        Me.Anzeige.Location = New System.Drawing.Point(31, 23)
        Me.Anzeige.Name = "Anzeige"
        Me.Anzeige.Size = New System.Drawing.Size(227, 161)
        Me.Anzeige.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Anzeige.TabIndex = 24
        Me.Anzeige.TabStop = False
        '
        'Liste
        '
        Me.Liste.BackColor = System.Drawing.Color.White
        Me.Liste.Controls.Add(Me.L3)
        Me.Liste.Controls.Add(Me.nurIso)
        Me.Liste.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Liste.Location = New System.Drawing.Point(0, 434)
        Me.Liste.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New System.Drawing.Size(288, 161)
        Me.Liste.TabIndex = 49
        '
        'nurIso
        '
        Me.nurIso.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.nurIso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nurIso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.nurIso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nurIso.Location = New System.Drawing.Point(0, 139)
        Me.nurIso.Margin = New System.Windows.Forms.Padding(0)
        Me.nurIso.Name = "nurIso"
        Me.nurIso.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.nurIso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nurIso.Size = New System.Drawing.Size(288, 22)
        Me.nurIso.TabIndex = 60
        Me.nurIso.TabStop = False
        Me.nurIso.Text = "Nur ISO-Toleranzen"
        Me.nurIso.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(52, 39)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7, Me.Wahl8})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(3)
        Me.Wahl.Size = New System.Drawing.Size(288, 125)
        Me.Wahl.TabIndex = 48
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Tol_1
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(60, 52)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Tol_2
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(60, 52)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Tol_3
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(60, 52)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Tol_4
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(60, 52)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Tol_5
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(60, 52)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Tol_6
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(60, 52)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Tol_7
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(60, 52)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = My.Resources.Resources.Tol_8
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(60, 52)
        Me.Wahl8.Tag = "8"
        Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tabell
        '
        Me.Tabell.BackColor = System.Drawing.Color.White
        Me.Tabell.Controls.Add(Me.L2)
        Me.Tabell.Controls.Add(Me.Panel1)
        Me.Tabell.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tabell.Location = New System.Drawing.Point(0, 595)
        Me.Tabell.Margin = New System.Windows.Forms.Padding(0)
        Me.Tabell.Name = "Tabell"
        Me.Tabell.Size = New System.Drawing.Size(288, 81)
        Me.Tabell.TabIndex = 52
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.L2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.L2.ColumnHeadersHeight = 25
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L2.Cursor = System.Windows.Forms.Cursors.Arrow
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle2
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.GridColor = System.Drawing.Color.Silver
        Me.L2.Location = New System.Drawing.Point(0, 32)
        Me.L2.Margin = New System.Windows.Forms.Padding(0)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.Size = New System.Drawing.Size(288, 49)
        Me.L2.TabIndex = 4
        Me.L2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.L1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 32)
        Me.Panel1.TabIndex = 3
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.Color.White
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.Dock = System.Windows.Forms.DockStyle.Left
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.DropDownWidth = 50
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.ForeColor = System.Drawing.Color.Red
        Me.L1.FormattingEnabled = True
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.Margin = New System.Windows.Forms.Padding(0)
        Me.L1.MaxDropDownItems = 13
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(55, 35)
        Me.L1.TabIndex = 2
        '
        'TolerranzText
        '
        Me.TolerranzText.Controls.Add(Me.WahlC)
        Me.TolerranzText.Controls.Add(Me.ToleranzFarbeT)
        Me.TolerranzText.Dock = System.Windows.Forms.DockStyle.Top
        Me.TolerranzText.Location = New System.Drawing.Point(0, 279)
        Me.TolerranzText.Name = "TolerranzText"
        Me.TolerranzText.Size = New System.Drawing.Size(352, 125)
        Me.TolerranzText.TabIndex = 63
        '
        'TolerranzListe
        '
        Me.TolerranzListe.Controls.Add(Me.Panel9)
        Me.TolerranzListe.Controls.Add(Me.Panel10)
        Me.TolerranzListe.Controls.Add(Me.Panel7)
        Me.TolerranzListe.Dock = System.Windows.Forms.DockStyle.Top
        Me.TolerranzListe.Location = New System.Drawing.Point(0, 0)
        Me.TolerranzListe.Name = "TolerranzListe"
        Me.TolerranzListe.Size = New System.Drawing.Size(352, 279)
        Me.TolerranzListe.TabIndex = 65
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Liste_NK_5)
        Me.Panel9.Controls.Add(Me.Liste_NK_4)
        Me.Panel9.Controls.Add(Me.ListenTextNachkommaStellenT)
        Me.Panel9.Controls.Add(Me.Liste_NK_3)
        Me.Panel9.Controls.Add(Me.Liste_NK_2)
        Me.Panel9.Controls.Add(Me.Liste_NK_1)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 164)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(352, 70)
        Me.Panel9.TabIndex = 65
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.SHW_25)
        Me.Panel10.Controls.Add(Me.SHW_35)
        Me.Panel10.Controls.Add(Me.SHW_50)
        Me.Panel10.Controls.Add(Me.SHW_70)
        Me.Panel10.Controls.Add(Me.SHW_100)
        Me.Panel10.Controls.Add(Me.ListenTextHöheT)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 94)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(352, 70)
        Me.Panel10.TabIndex = 66
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.LW2)
        Me.Panel7.Controls.Add(Me.LW1)
        Me.Panel7.Controls.Add(Me.ListenArtT)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(352, 94)
        Me.Panel7.TabIndex = 64
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(1, 674)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(643, 3)
        Me.StatusPanele.TabIndex = 81
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 82
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Toleranzen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(645, 720)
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
        Me.Name = "Toleranzen"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Toleranzen"
        Me.WahlC.ResumeLayout(False)
        Me.WahlC.PerformLayout()
        CType(Me.L3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Eingabe.ResumeLayout(False)
        CType(Me.Anzeige, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Liste.ResumeLayout(False)
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.Tabell.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TolerranzText.ResumeLayout(False)
        Me.TolerranzListe.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
