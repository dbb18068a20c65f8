Namespace ZendeRo_Win_25
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bohrbild3D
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bohrbild3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.PanelEinfügen = New System.Windows.Forms.Panel()
        Me.ListeErstellen = New System.Windows.Forms.ListBox()
        Me.VorSchauBild = New System.Windows.Forms.PictureBox()
        Me.mnuE = New System.Windows.Forms.ToolStrip()
        Me.mnuEimCadÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuEumbenennen = New System.Windows.Forms.ToolStripButton()
        Me.mnuElöschen = New System.Windows.Forms.ToolStripButton()
        Me.mnuEzpÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuEzpWechseln = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOnlineBil = New System.Windows.Forms.ToolStripButton()
        Me.XdatenInfo = New System.Windows.Forms.RichTextBox()
        Me.PanelOption = New System.Windows.Forms.Panel()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.PanelErstellen = New System.Windows.Forms.Panel()
        Me.Zeichen_3 = New System.Windows.Forms.Button()
        Me.Zeichen_2 = New System.Windows.Forms.Button()
        Me.Zeichen_Q = New System.Windows.Forms.Button()
        Me.FehlerInfoEingabe = New System.Windows.Forms.Label()
        Me.Zeichen_G = New System.Windows.Forms.Button()
        Me.Zeichen_D = New System.Windows.Forms.Button()
        Me.Namen = New System.Windows.Forms.TextBox()
        Me.NamenT = New System.Windows.Forms.Label()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk2 = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.FSW_Bohrbild = New System.IO.FileSystemWatcher()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelEinfügen.SuspendLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuE.SuspendLayout()
        Me.PanelOption.SuspendLayout()
        Me.PanelErstellen.SuspendLayout()
        Me.Wahl.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.FSW_Bohrbild, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.Panel1.Controls.Add(Me.PanelEinfügen)
        Me.SC1.Panel1.Controls.Add(Me.PanelOption)
        Me.SC1.Panel1.Controls.Add(Me.PanelErstellen)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SC1.Size = New System.Drawing.Size(475, 569)
        Me.SC1.SplitterDistance = 400
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 83
        '
        'PanelEinfügen
        '
        Me.PanelEinfügen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PanelEinfügen.Controls.Add(Me.ListeErstellen)
        Me.PanelEinfügen.Controls.Add(Me.VorSchauBild)
        Me.PanelEinfügen.Controls.Add(Me.mnuE)
        Me.PanelEinfügen.Controls.Add(Me.XdatenInfo)
        Me.PanelEinfügen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEinfügen.Location = New System.Drawing.Point(0, 191)
        Me.PanelEinfügen.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEinfügen.Name = "PanelEinfügen"
        Me.PanelEinfügen.Size = New System.Drawing.Size(400, 351)
        Me.PanelEinfügen.TabIndex = 94
        '
        'ListeErstellen
        '
        Me.ListeErstellen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListeErstellen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListeErstellen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListeErstellen.FormattingEnabled = True
        Me.ListeErstellen.HorizontalScrollbar = True
        Me.ListeErstellen.Location = New System.Drawing.Point(190, 0)
        Me.ListeErstellen.Name = "ListeErstellen"
        Me.ListeErstellen.Size = New System.Drawing.Size(210, 208)
        Me.ListeErstellen.TabIndex = 0
        '
        'VorSchauBild
        '
        Me.VorSchauBild.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.VorSchauBild.BackColor = System.Drawing.Color.White
        Me.VorSchauBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorSchauBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VorSchauBild.Location = New System.Drawing.Point(0, 0)
        Me.VorSchauBild.Margin = New System.Windows.Forms.Padding(0)
        Me.VorSchauBild.Name = "VorSchauBild"
        Me.VorSchauBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VorSchauBild.Size = New System.Drawing.Size(187, 209)
        Me.VorSchauBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VorSchauBild.TabIndex = 79
        Me.VorSchauBild.TabStop = False
        '
        'mnuE
        '
        Me.mnuE.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuE.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuE.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEimCadÖffnen, Me.mnuEumbenennen, Me.mnuElöschen, Me.mnuEzpÖffnen, Me.mnuEzpWechseln, Me.mnuTsOnlineBil})
        Me.mnuE.Location = New System.Drawing.Point(0, 209)
        Me.mnuE.Name = "mnuE"
        Me.mnuE.Size = New System.Drawing.Size(400, 28)
        Me.mnuE.TabIndex = 1
        Me.mnuE.Text = "ToolStrip1"
        '
        'mnuEimCadÖffnen
        '
        Me.mnuEimCadÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEimCadÖffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.mnuEimCadÖffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEimCadÖffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEimCadÖffnen.Name = "mnuEimCadÖffnen"
        Me.mnuEimCadÖffnen.Size = New System.Drawing.Size(24, 24)
        Me.mnuEimCadÖffnen.Text = "mnuEimCadÖffnen"
        '
        'mnuEumbenennen
        '
        Me.mnuEumbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEumbenennen.Image = My.Resources.Resources.mnuTsUmbenennen
        Me.mnuEumbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEumbenennen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEumbenennen.Name = "mnuEumbenennen"
        Me.mnuEumbenennen.Size = New System.Drawing.Size(24, 24)
        Me.mnuEumbenennen.Text = "ToolStripButton1"
        Me.mnuEumbenennen.ToolTipText = "mnuEumbenennen"
        '
        'mnuElöschen
        '
        Me.mnuElöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuElöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mnuElöschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuElöschen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuElöschen.Name = "mnuElöschen"
        Me.mnuElöschen.Size = New System.Drawing.Size(24, 24)
        Me.mnuElöschen.Text = "ToolStripButton2"
        Me.mnuElöschen.ToolTipText = "mnuElöschen"
        '
        'mnuEzpÖffnen
        '
        Me.mnuEzpÖffnen.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuEzpÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEzpÖffnen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.mnuEzpÖffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEzpÖffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEzpÖffnen.Name = "mnuEzpÖffnen"
        Me.mnuEzpÖffnen.Size = New System.Drawing.Size(24, 24)
        Me.mnuEzpÖffnen.Text = "mnuEzpÖffnen"
        Me.mnuEzpÖffnen.ToolTipText = "mnuEzpÖffnen"
        '
        'mnuEzpWechseln
        '
        Me.mnuEzpWechseln.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuEzpWechseln.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuEzpWechseln.Image = My.Resources.Resources.mnuTsPfadWechseln
        Me.mnuEzpWechseln.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuEzpWechseln.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuEzpWechseln.Name = "mnuEzpWechseln"
        Me.mnuEzpWechseln.Size = New System.Drawing.Size(24, 24)
        Me.mnuEzpWechseln.Text = "ToolStripButton3"
        Me.mnuEzpWechseln.ToolTipText = "mnuEzpWechseln"
        '
        'mnuTsOnlineBil
        '
        Me.mnuTsOnlineBil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOnlineBil.Image = My.Resources.Resources.mnuTsOnlBib
        Me.mnuTsOnlineBil.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOnlineBil.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsOnlineBil.Name = "mnuTsOnlineBil"
        Me.mnuTsOnlineBil.Size = New System.Drawing.Size(24, 24)
        '
        'XdatenInfo
        '
        Me.XdatenInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.XdatenInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.XdatenInfo.Location = New System.Drawing.Point(0, 237)
        Me.XdatenInfo.Name = "XdatenInfo"
        Me.XdatenInfo.Size = New System.Drawing.Size(400, 114)
        Me.XdatenInfo.TabIndex = 95
        Me.XdatenInfo.Text = ""
        Me.XdatenInfo.WordWrap = False
        '
        'PanelOption
        '
        Me.PanelOption.Controls.Add(Me.Ma)
        Me.PanelOption.Controls.Add(Me.Ha)
        Me.PanelOption.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOption.Location = New System.Drawing.Point(0, 542)
        Me.PanelOption.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelOption.Name = "PanelOption"
        Me.PanelOption.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelOption.Size = New System.Drawing.Size(400, 27)
        Me.PanelOption.TabIndex = 96
        '
        'Ma
        '
        Me.Ma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ma.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ma.Location = New System.Drawing.Point(205, 4)
        Me.Ma.Margin = New System.Windows.Forms.Padding(5)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(190, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'Ha
        '
        Me.Ha.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(3, 4)
        Me.Ha.Margin = New System.Windows.Forms.Padding(5)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(190, 18)
        Me.Ha.TabIndex = 78
        Me.Ha.TabStop = False
        Me.Ha.Text = "Ha"
        Me.Ha.UseVisualStyleBackColor = False
        '
        'PanelErstellen
        '
        Me.PanelErstellen.Controls.Add(Me.Zeichen_3)
        Me.PanelErstellen.Controls.Add(Me.Zeichen_2)
        Me.PanelErstellen.Controls.Add(Me.Zeichen_Q)
        Me.PanelErstellen.Controls.Add(Me.FehlerInfoEingabe)
        Me.PanelErstellen.Controls.Add(Me.Zeichen_G)
        Me.PanelErstellen.Controls.Add(Me.Zeichen_D)
        Me.PanelErstellen.Controls.Add(Me.Namen)
        Me.PanelErstellen.Controls.Add(Me.NamenT)
        Me.PanelErstellen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelErstellen.Location = New System.Drawing.Point(0, 95)
        Me.PanelErstellen.Name = "PanelErstellen"
        Me.PanelErstellen.Size = New System.Drawing.Size(400, 96)
        Me.PanelErstellen.TabIndex = 95
        '
        'Zeichen_3
        '
        Me.Zeichen_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zeichen_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zeichen_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zeichen_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zeichen_3.Location = New System.Drawing.Point(346, 38)
        Me.Zeichen_3.Name = "Zeichen_3"
        Me.Zeichen_3.Size = New System.Drawing.Size(22, 22)
        Me.Zeichen_3.TabIndex = 102
        Me.Zeichen_3.Text = "³"
        Me.Zeichen_3.UseVisualStyleBackColor = False
        '
        'Zeichen_2
        '
        Me.Zeichen_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zeichen_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zeichen_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zeichen_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zeichen_2.Location = New System.Drawing.Point(374, 38)
        Me.Zeichen_2.Name = "Zeichen_2"
        Me.Zeichen_2.Size = New System.Drawing.Size(22, 22)
        Me.Zeichen_2.TabIndex = 101
        Me.Zeichen_2.Text = "²"
        Me.Zeichen_2.UseVisualStyleBackColor = False
        '
        'Zeichen_Q
        '
        Me.Zeichen_Q.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zeichen_Q.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zeichen_Q.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zeichen_Q.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zeichen_Q.Location = New System.Drawing.Point(262, 38)
        Me.Zeichen_Q.Name = "Zeichen_Q"
        Me.Zeichen_Q.Size = New System.Drawing.Size(22, 22)
        Me.Zeichen_Q.TabIndex = 100
        Me.Zeichen_Q.Text = "□"
        Me.Zeichen_Q.UseVisualStyleBackColor = False
        '
        'FehlerInfoEingabe
        '
        Me.FehlerInfoEingabe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FehlerInfoEingabe.AutoSize = True
        Me.FehlerInfoEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FehlerInfoEingabe.ForeColor = System.Drawing.Color.Red
        Me.FehlerInfoEingabe.Location = New System.Drawing.Point(3, 73)
        Me.FehlerInfoEingabe.Name = "FehlerInfoEingabe"
        Me.FehlerInfoEingabe.Size = New System.Drawing.Size(54, 16)
        Me.FehlerInfoEingabe.TabIndex = 99
        Me.FehlerInfoEingabe.Text = "Label1"
        '
        'Zeichen_G
        '
        Me.Zeichen_G.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zeichen_G.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zeichen_G.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zeichen_G.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zeichen_G.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zeichen_G.Location = New System.Drawing.Point(318, 38)
        Me.Zeichen_G.Name = "Zeichen_G"
        Me.Zeichen_G.Size = New System.Drawing.Size(22, 22)
        Me.Zeichen_G.TabIndex = 98
        Me.Zeichen_G.Text = "°"
        Me.Zeichen_G.UseVisualStyleBackColor = False
        '
        'Zeichen_D
        '
        Me.Zeichen_D.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zeichen_D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zeichen_D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zeichen_D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zeichen_D.Location = New System.Drawing.Point(290, 38)
        Me.Zeichen_D.Name = "Zeichen_D"
        Me.Zeichen_D.Size = New System.Drawing.Size(22, 22)
        Me.Zeichen_D.TabIndex = 96
        Me.Zeichen_D.Text = "Ø"
        Me.Zeichen_D.UseVisualStyleBackColor = False
        '
        'Namen
        '
        Me.Namen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Namen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Namen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Namen.Location = New System.Drawing.Point(5, 13)
        Me.Namen.Name = "Namen"
        Me.Namen.Size = New System.Drawing.Size(391, 19)
        Me.Namen.TabIndex = 93
        Me.Namen.TabStop = False
        Me.Namen.Text = "Ag"
        Me.Namen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Namen.WordWrap = False
        '
        'NamenT
        '
        Me.NamenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NamenT.Dock = System.Windows.Forms.DockStyle.Top
        Me.NamenT.Location = New System.Drawing.Point(0, 0)
        Me.NamenT.Name = "NamenT"
        Me.NamenT.Size = New System.Drawing.Size(400, 13)
        Me.NamenT.TabIndex = 94
        Me.NamenT.Text = "NamenT"
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(90, 90)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Wahl.Size = New System.Drawing.Size(400, 95)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources._3D_01_Bohrbild
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(90, 7, 7, 7)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(80, 80)
        Me.Wahl1.Tag = "1"
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources._3D_02_Bohrbild
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(40, 5, 5, 5)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsOk2})
        Me.mnuTS.Location = New System.Drawing.Point(1, 570)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(475, 42)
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
        Me.mnuTsErw.Enabled = False
        Me.mnuTsErw.Image = CType(resources.GetObject("mnuTsErw.Image"), System.Drawing.Image)
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 28)
        Me.mnuTsErw.Visible = False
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
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'FSW_Bohrbild
        '
        Me.FSW_Bohrbild.EnableRaisingEvents = True
        Me.FSW_Bohrbild.Filter = "*.dwg"
        Me.FSW_Bohrbild.NotifyFilter = CType(System.IO.NotifyFilters.FileName, System.IO.NotifyFilters)
        Me.FSW_Bohrbild.SynchronizingObject = Me
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 567)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(475, 3)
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
        'Bohrbild3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(477, 613)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bohrbild3D"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Bohrbild3D"
        Me.SC1.Panel1.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelEinfügen.ResumeLayout(False)
        Me.PanelEinfügen.PerformLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuE.ResumeLayout(False)
        Me.mnuE.PerformLayout()
        Me.PanelOption.ResumeLayout(False)
        Me.PanelErstellen.ResumeLayout(False)
        Me.PanelErstellen.PerformLayout()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        CType(Me.FSW_Bohrbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents SC1 As SplitContainer
    Public WithEvents Ha As CheckBox
    Public WithEvents Ma As CheckBox
    Public WithEvents Wahl As ToolStrip
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents Namen As TextBox
    Friend WithEvents PanelErstellen As Panel
    Friend WithEvents PanelEinfügen As Panel
    Friend WithEvents TT As ToolTip
    Friend WithEvents mnuE As ToolStrip
    Friend WithEvents mnuEumbenennen As ToolStripButton
    Friend WithEvents mnuElöschen As ToolStripButton
    Friend WithEvents mnuEzpWechseln As ToolStripButton
    Friend WithEvents mnuEzpÖffnen As ToolStripButton
    Friend WithEvents mnuEimCadÖffnen As ToolStripButton
    Public WithEvents ListeErstellen As ListBox
    Friend WithEvents NamenT As Label
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents VorSchauBild As PictureBox
    Friend WithEvents PanelOption As Panel
    Friend WithEvents Zeichen_D As Button
    Friend WithEvents Zeichen_G As Button
    Friend WithEvents mnuTsOnlineBil As ToolStripButton
    Friend WithEvents XdatenInfo As RichTextBox
    Friend WithEvents FSW_Bohrbild As IO.FileSystemWatcher
    Friend WithEvents Panel4 As Panel
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton
    Friend WithEvents ESC As Button
    Friend WithEvents FehlerInfoEingabe As Label
    Friend WithEvents Zeichen_3 As Button
    Friend WithEvents Zeichen_2 As Button
    Friend WithEvents Zeichen_Q As Button
End Class
End Namespace
