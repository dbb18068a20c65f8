Namespace ZendeRo_Win_25
Partial Class Übersicht
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Übersicht))
        Me.mnuÜbersicht = New System.Windows.Forms.ToolStrip()
        Me.mnuZ_Bohrung = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Gewinde = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Nuten = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Senkungen = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Einstiche = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Mittellinie = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Schraffur = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Radius = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Fase = New System.Windows.Forms.ToolStripButton()
        Me.mnuZ_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu3_Bohrung = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Gewinde = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_GewindeZapfen = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_NutenTaschen = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Senkungen = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Einstich = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Text = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Freistich = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Rändeln = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Zentrierbohrung = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Bohrbild = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_GewindeEcht = New System.Windows.Forms.ToolStripButton()
        Me.mnu3_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuS_OFZ = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_TEXT = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_FLT = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_SCHweisszeichen = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_Kantensymbol = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_Freistich = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_Rändeln = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_Zentrierbohrung = New System.Windows.Forms.ToolStripButton()
        Me.mnuS_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuB_LinearHorVer = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_LinearGedr = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Radius = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Durchmesser = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Winkel = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_WinkelP = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Bogen = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Basis = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Weiter = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_HalbSchnitt = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Linear3D = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Radius3D = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Durchmesser3D = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Winkel3D = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Sort = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Bruch = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_BruchEntfernen = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_StilPmSetzen = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Textbearbeitung = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Toleranz = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_ToleranzListe = New System.Windows.Forms.ToolStripButton()
        Me.mnuB_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuM_Scheibe = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Sicherung = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Mutter = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Zylinderschraube = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Sechskantschraube = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Senkschrauben = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_GeStift = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Sicherungsringe = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Feder = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Profil = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Kugellager = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Bolzen = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Zahn = New System.Windows.Forms.ToolStripButton()
        Me.mnuM_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuV_Neu = New System.Windows.Forms.ToolStripButton()
        Me.mnuV_Ansicht = New System.Windows.Forms.ToolStripButton()
        Me.mnuV_Rahmen = New System.Windows.Forms.ToolStripButton()
        Me.mnuV_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuV_DatenEditor = New System.Windows.Forms.ToolStripButton()
        Me.mnuV_Pos = New System.Windows.Forms.ToolStripButton()
        Me.mnuV_STK = New System.Windows.Forms.ToolStripButton()
        Me.mnuV_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuP_Blockverwaltung = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_TAEM = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_ElementeRedu = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_Stapelverarbeitung = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_Bohrlochliste = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_AttListe = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_Design = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_BKS = New System.Windows.Forms.ToolStripButton()
        Me.mnuP_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuO_Layer = New System.Windows.Forms.ToolStripButton()
        Me.mnuO_LayerSeite = New System.Windows.Forms.ToolStripButton()
        Me.mnuO_Einstellungen = New System.Windows.Forms.ToolStripButton()
        Me.mnuO_Maßstab = New System.Windows.Forms.ToolStripButton()
        Me.mnuO_RefListe = New System.Windows.Forms.ToolStripButton()
        Me.mnuO_EinListe = New System.Windows.Forms.ToolStripButton()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsStartBcad = New System.Windows.Forms.ToolStripButton()
        Me.Test1 = New System.Windows.Forms.ToolStripButton()
        Me.Test2 = New System.Windows.Forms.ToolStripButton()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        Me.mnuOnlineAnzeige = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.L = New System.Windows.Forms.TreeView()
        Me.IconGrößeT = New System.Windows.Forms.GroupBox()
        Me.IconGröße = New System.Windows.Forms.TrackBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.mnuÜbersicht.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.IconGrößeT.SuspendLayout()
        CType(Me.IconGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuÜbersicht
        '
        Me.mnuÜbersicht.AllowItemReorder = True
        Me.mnuÜbersicht.AutoSize = False
        Me.mnuÜbersicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuÜbersicht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mnuÜbersicht.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuÜbersicht.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuÜbersicht.ImageScalingSize = New System.Drawing.Size(36, 36)
        Me.mnuÜbersicht.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZ_Bohrung, Me.mnuZ_Gewinde, Me.mnuZ_Nuten, Me.mnuZ_Senkungen, Me.mnuZ_Einstiche, Me.mnuZ_Mittellinie, Me.mnuZ_Schraffur, Me.mnuZ_Radius, Me.mnuZ_Fase, Me.mnuZ_Separator, Me.mnu3_Bohrung, Me.mnu3_Gewinde, Me.mnu3_GewindeZapfen, Me.mnu3_NutenTaschen, Me.mnu3_Senkungen, Me.mnu3_Einstich, Me.mnu3_Text, Me.mnu3_Freistich, Me.mnu3_Rändeln, Me.mnu3_Zentrierbohrung, Me.mnu3_Bohrbild, Me.mnu3_GewindeEcht, Me.mnu3_Separator, Me.mnuS_OFZ, Me.mnuS_TEXT, Me.mnuS_FLT, Me.mnuS_SCHweisszeichen, Me.mnuS_Kantensymbol, Me.mnuS_Freistich, Me.mnuS_Rändeln, Me.mnuS_Zentrierbohrung, Me.mnuS_Separator, Me.mnuB_LinearHorVer, Me.mnuB_LinearGedr, Me.mnuB_Radius, Me.mnuB_Durchmesser, Me.mnuB_Winkel, Me.mnuB_WinkelP, Me.mnuB_Bogen, Me.mnuB_Basis, Me.mnuB_Weiter, Me.mnuB_HalbSchnitt, Me.mnuB_Linear3D, Me.mnuB_Radius3D, Me.mnuB_Durchmesser3D, Me.mnuB_Winkel3D, Me.mnuB_Sort, Me.mnuB_Bruch, Me.mnuB_BruchEntfernen, Me.mnuB_StilPmSetzen, Me.mnuB_Textbearbeitung, Me.mnuB_Toleranz, Me.mnuB_ToleranzListe, Me.mnuB_Separator, Me.mnuM_Scheibe, Me.mnuM_Sicherung, Me.mnuM_Mutter, Me.mnuM_Zylinderschraube, Me.mnuM_Sechskantschraube, Me.mnuM_Senkschrauben, Me.mnuM_GeStift, Me.mnuM_Sicherungsringe, Me.mnuM_Feder, Me.mnuM_Profil, Me.mnuM_Kugellager, Me.mnuM_Bolzen, Me.mnuM_Zahn, Me.mnuM_Separator, Me.mnuV_Neu, Me.mnuV_Ansicht, Me.mnuV_Rahmen, Me.mnuV_Öffnen, Me.mnuV_DatenEditor, Me.mnuV_Pos, Me.mnuV_STK, Me.mnuV_Separator, Me.mnuP_Blockverwaltung, Me.mnuP_TAEM, Me.mnuP_ElementeRedu, Me.mnuP_Stapelverarbeitung, Me.mnuP_Bohrlochliste, Me.mnuP_AttListe, Me.mnuP_Design, Me.mnuP_BKS, Me.mnuP_Separator, Me.mnuO_Layer, Me.mnuO_LayerSeite, Me.mnuO_Einstellungen, Me.mnuO_Maßstab, Me.mnuO_RefListe, Me.mnuO_EinListe})
        Me.mnuÜbersicht.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.mnuÜbersicht.Location = New System.Drawing.Point(0, 0)
        Me.mnuÜbersicht.Name = "mnuÜbersicht"
        Me.mnuÜbersicht.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuÜbersicht.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuÜbersicht.Size = New System.Drawing.Size(361, 549)
        Me.mnuÜbersicht.Stretch = True
        Me.mnuÜbersicht.TabIndex = 0
        '
        'mnuZ_Bohrung
        '
        Me.mnuZ_Bohrung.BackColor = System.Drawing.Color.Transparent
        Me.mnuZ_Bohrung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Bohrung.Image = My.Resources.Resources._1Ü_1Z_BO
        Me.mnuZ_Bohrung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Bohrung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Bohrung.Name = "mnuZ_Bohrung"
        Me.mnuZ_Bohrung.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Gewinde
        '
        Me.mnuZ_Gewinde.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Gewinde.Image = My.Resources.Resources._1Ü_1Z_GE
        Me.mnuZ_Gewinde.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Gewinde.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Gewinde.Name = "mnuZ_Gewinde"
        Me.mnuZ_Gewinde.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Nuten
        '
        Me.mnuZ_Nuten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Nuten.Image = My.Resources.Resources._1Ü_1Z_NU
        Me.mnuZ_Nuten.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Nuten.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Nuten.Name = "mnuZ_Nuten"
        Me.mnuZ_Nuten.Size = New System.Drawing.Size(40, 40)
        Me.mnuZ_Nuten.Text = "ToolStripButton3"
        '
        'mnuZ_Senkungen
        '
        Me.mnuZ_Senkungen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Senkungen.Image = My.Resources.Resources._1Ü_1Z_SE
        Me.mnuZ_Senkungen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Senkungen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Senkungen.Name = "mnuZ_Senkungen"
        Me.mnuZ_Senkungen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Einstiche
        '
        Me.mnuZ_Einstiche.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Einstiche.Image = My.Resources.Resources._1Ü_1Z_EIN
        Me.mnuZ_Einstiche.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Einstiche.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Einstiche.Name = "mnuZ_Einstiche"
        Me.mnuZ_Einstiche.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Mittellinie
        '
        Me.mnuZ_Mittellinie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Mittellinie.Image = My.Resources.Resources._1Ü_1Z_MIT
        Me.mnuZ_Mittellinie.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Mittellinie.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Mittellinie.Name = "mnuZ_Mittellinie"
        Me.mnuZ_Mittellinie.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Schraffur
        '
        Me.mnuZ_Schraffur.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Schraffur.Image = My.Resources.Resources._1Ü_1Z_SCH
        Me.mnuZ_Schraffur.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Schraffur.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Schraffur.Name = "mnuZ_Schraffur"
        Me.mnuZ_Schraffur.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Radius
        '
        Me.mnuZ_Radius.BackColor = System.Drawing.Color.Transparent
        Me.mnuZ_Radius.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Radius.Image = My.Resources.Resources._1Ü_1Ä_RA
        Me.mnuZ_Radius.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Radius.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Radius.Name = "mnuZ_Radius"
        Me.mnuZ_Radius.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Fase
        '
        Me.mnuZ_Fase.BackColor = System.Drawing.Color.Transparent
        Me.mnuZ_Fase.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZ_Fase.Image = My.Resources.Resources._1Ü_1Ä_FA
        Me.mnuZ_Fase.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZ_Fase.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuZ_Fase.Name = "mnuZ_Fase"
        Me.mnuZ_Fase.Size = New System.Drawing.Size(40, 40)
        '
        'mnuZ_Separator
        '
        Me.mnuZ_Separator.AutoSize = False
        Me.mnuZ_Separator.Name = "mnuZ_Separator"
        Me.mnuZ_Separator.Size = New System.Drawing.Size(2000, 0)
        '
        'mnu3_Bohrung
        '
        Me.mnu3_Bohrung.BackColor = System.Drawing.Color.Transparent
        Me.mnu3_Bohrung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Bohrung.Image = My.Resources.Resources._1Ü_3D_Bohrung
        Me.mnu3_Bohrung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Bohrung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Bohrung.Name = "mnu3_Bohrung"
        Me.mnu3_Bohrung.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Gewinde
        '
        Me.mnu3_Gewinde.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Gewinde.Image = My.Resources.Resources._1Ü_3D_Gewinde
        Me.mnu3_Gewinde.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Gewinde.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Gewinde.Name = "mnu3_Gewinde"
        Me.mnu3_Gewinde.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_GewindeZapfen
        '
        Me.mnu3_GewindeZapfen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_GewindeZapfen.Image = My.Resources.Resources._1Ü_3D_GewindeZapfen
        Me.mnu3_GewindeZapfen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_GewindeZapfen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_GewindeZapfen.Name = "mnu3_GewindeZapfen"
        Me.mnu3_GewindeZapfen.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_NutenTaschen
        '
        Me.mnu3_NutenTaschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_NutenTaschen.Image = My.Resources.Resources._1Ü_3D_NutTaschen
        Me.mnu3_NutenTaschen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_NutenTaschen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_NutenTaschen.Name = "mnu3_NutenTaschen"
        Me.mnu3_NutenTaschen.Size = New System.Drawing.Size(40, 40)
        Me.mnu3_NutenTaschen.Text = "ToolStripButton3"
        '
        'mnu3_Senkungen
        '
        Me.mnu3_Senkungen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Senkungen.Image = My.Resources.Resources._1Ü_3D_Senkung
        Me.mnu3_Senkungen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Senkungen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Senkungen.Name = "mnu3_Senkungen"
        Me.mnu3_Senkungen.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Einstich
        '
        Me.mnu3_Einstich.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Einstich.Image = My.Resources.Resources._1Ü_3D_Einstich
        Me.mnu3_Einstich.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Einstich.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Einstich.Name = "mnu3_Einstich"
        Me.mnu3_Einstich.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Text
        '
        Me.mnu3_Text.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Text.Image = My.Resources.Resources._1Ü_3D_Text
        Me.mnu3_Text.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Text.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Text.Name = "mnu3_Text"
        Me.mnu3_Text.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Freistich
        '
        Me.mnu3_Freistich.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Freistich.Image = My.Resources.Resources._1Ü_3D_Freistich
        Me.mnu3_Freistich.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Freistich.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Freistich.Name = "mnu3_Freistich"
        Me.mnu3_Freistich.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Rändeln
        '
        Me.mnu3_Rändeln.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Rändeln.Image = My.Resources.Resources._1Ü_3D_Rändeln
        Me.mnu3_Rändeln.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Rändeln.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Rändeln.Name = "mnu3_Rändeln"
        Me.mnu3_Rändeln.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Zentrierbohrung
        '
        Me.mnu3_Zentrierbohrung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Zentrierbohrung.Image = My.Resources.Resources._1Ü_3D_Zentrierbohrung
        Me.mnu3_Zentrierbohrung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Zentrierbohrung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Zentrierbohrung.Name = "mnu3_Zentrierbohrung"
        Me.mnu3_Zentrierbohrung.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Bohrbild
        '
        Me.mnu3_Bohrbild.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_Bohrbild.Image = My.Resources.Resources._1Ü_3D_Bohrbild
        Me.mnu3_Bohrbild.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_Bohrbild.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_Bohrbild.Name = "mnu3_Bohrbild"
        Me.mnu3_Bohrbild.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_GewindeEcht
        '
        Me.mnu3_GewindeEcht.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnu3_GewindeEcht.Image = My.Resources.Resources._1Ü_3D_EchtGewinde
        Me.mnu3_GewindeEcht.ImageTransparentColor = System.Drawing.Color.White
        Me.mnu3_GewindeEcht.Margin = New System.Windows.Forms.Padding(0)
        Me.mnu3_GewindeEcht.Name = "mnu3_GewindeEcht"
        Me.mnu3_GewindeEcht.Size = New System.Drawing.Size(40, 40)
        '
        'mnu3_Separator
        '
        Me.mnu3_Separator.AutoSize = False
        Me.mnu3_Separator.Name = "mnu3_Separator"
        Me.mnu3_Separator.Size = New System.Drawing.Size(2000, 0)
        '
        'mnuS_OFZ
        '
        Me.mnuS_OFZ.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_OFZ.Image = My.Resources.Resources._1Ü_2S_OFZ
        Me.mnuS_OFZ.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_OFZ.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_OFZ.Name = "mnuS_OFZ"
        Me.mnuS_OFZ.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_TEXT
        '
        Me.mnuS_TEXT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_TEXT.Image = My.Resources.Resources._1Ü_2S_Text
        Me.mnuS_TEXT.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_TEXT.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_TEXT.Name = "mnuS_TEXT"
        Me.mnuS_TEXT.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_FLT
        '
        Me.mnuS_FLT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_FLT.Image = My.Resources.Resources._1Ü_2S_FLT
        Me.mnuS_FLT.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_FLT.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_FLT.Name = "mnuS_FLT"
        Me.mnuS_FLT.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_SCHweisszeichen
        '
        Me.mnuS_SCHweisszeichen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_SCHweisszeichen.Image = My.Resources.Resources._1Ü_2S_Schw
        Me.mnuS_SCHweisszeichen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_SCHweisszeichen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_SCHweisszeichen.Name = "mnuS_SCHweisszeichen"
        Me.mnuS_SCHweisszeichen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_Kantensymbol
        '
        Me.mnuS_Kantensymbol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_Kantensymbol.Image = My.Resources.Resources._1Ü_2S_Kanten
        Me.mnuS_Kantensymbol.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_Kantensymbol.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_Kantensymbol.Name = "mnuS_Kantensymbol"
        Me.mnuS_Kantensymbol.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_Freistich
        '
        Me.mnuS_Freistich.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_Freistich.Image = My.Resources.Resources._1Ü_2S_Freistich
        Me.mnuS_Freistich.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_Freistich.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_Freistich.Name = "mnuS_Freistich"
        Me.mnuS_Freistich.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_Rändeln
        '
        Me.mnuS_Rändeln.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_Rändeln.Image = My.Resources.Resources._1Ü_2S_Rändeln
        Me.mnuS_Rändeln.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_Rändeln.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_Rändeln.Name = "mnuS_Rändeln"
        Me.mnuS_Rändeln.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_Zentrierbohrung
        '
        Me.mnuS_Zentrierbohrung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuS_Zentrierbohrung.Image = My.Resources.Resources._1Ü_2S_Zentrierbohrung
        Me.mnuS_Zentrierbohrung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuS_Zentrierbohrung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuS_Zentrierbohrung.Name = "mnuS_Zentrierbohrung"
        Me.mnuS_Zentrierbohrung.Size = New System.Drawing.Size(40, 40)
        '
        'mnuS_Separator
        '
        Me.mnuS_Separator.AutoSize = False
        Me.mnuS_Separator.Name = "mnuS_Separator"
        Me.mnuS_Separator.Size = New System.Drawing.Size(2000, 0)
        '
        'mnuB_LinearHorVer
        '
        Me.mnuB_LinearHorVer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_LinearHorVer.Image = My.Resources.Resources._1Ü_2B_Hor
        Me.mnuB_LinearHorVer.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_LinearHorVer.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_LinearHorVer.Name = "mnuB_LinearHorVer"
        Me.mnuB_LinearHorVer.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_LinearGedr
        '
        Me.mnuB_LinearGedr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_LinearGedr.Image = My.Resources.Resources._1Ü_2B_Ger
        Me.mnuB_LinearGedr.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_LinearGedr.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_LinearGedr.Name = "mnuB_LinearGedr"
        Me.mnuB_LinearGedr.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Radius
        '
        Me.mnuB_Radius.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Radius.Image = My.Resources.Resources._1Ü_2B_Radius
        Me.mnuB_Radius.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Radius.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Radius.Name = "mnuB_Radius"
        Me.mnuB_Radius.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Durchmesser
        '
        Me.mnuB_Durchmesser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Durchmesser.Image = My.Resources.Resources._1Ü_2B_Durch
        Me.mnuB_Durchmesser.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Durchmesser.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Durchmesser.Name = "mnuB_Durchmesser"
        Me.mnuB_Durchmesser.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Winkel
        '
        Me.mnuB_Winkel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Winkel.Image = My.Resources.Resources._1Ü_2B_Winkel
        Me.mnuB_Winkel.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Winkel.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Winkel.Name = "mnuB_Winkel"
        Me.mnuB_Winkel.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_WinkelP
        '
        Me.mnuB_WinkelP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_WinkelP.Image = My.Resources.Resources._1Ü_2B_WinkelP
        Me.mnuB_WinkelP.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_WinkelP.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_WinkelP.Name = "mnuB_WinkelP"
        Me.mnuB_WinkelP.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Bogen
        '
        Me.mnuB_Bogen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Bogen.Image = My.Resources.Resources._1Ü_2B_Bogen
        Me.mnuB_Bogen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Bogen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Bogen.Name = "mnuB_Bogen"
        Me.mnuB_Bogen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Basis
        '
        Me.mnuB_Basis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Basis.Image = My.Resources.Resources._1Ü_2B_Basis
        Me.mnuB_Basis.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Basis.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Basis.Name = "mnuB_Basis"
        Me.mnuB_Basis.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Weiter
        '
        Me.mnuB_Weiter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Weiter.Image = My.Resources.Resources._1Ü_2B_weiter
        Me.mnuB_Weiter.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Weiter.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Weiter.Name = "mnuB_Weiter"
        Me.mnuB_Weiter.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_HalbSchnitt
        '
        Me.mnuB_HalbSchnitt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_HalbSchnitt.Image = My.Resources.Resources._1Ü_2B_halb
        Me.mnuB_HalbSchnitt.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_HalbSchnitt.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_HalbSchnitt.Name = "mnuB_HalbSchnitt"
        Me.mnuB_HalbSchnitt.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Linear3D
        '
        Me.mnuB_Linear3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Linear3D.Image = My.Resources.Resources._1Ü_2B_3DHor
        Me.mnuB_Linear3D.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Linear3D.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Linear3D.Name = "mnuB_Linear3D"
        Me.mnuB_Linear3D.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Radius3D
        '
        Me.mnuB_Radius3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Radius3D.Image = My.Resources.Resources._1Ü_2B_3DRadius
        Me.mnuB_Radius3D.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Radius3D.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Radius3D.Name = "mnuB_Radius3D"
        Me.mnuB_Radius3D.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Durchmesser3D
        '
        Me.mnuB_Durchmesser3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Durchmesser3D.Image = My.Resources.Resources._1Ü_2B_3DDurch
        Me.mnuB_Durchmesser3D.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Durchmesser3D.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Durchmesser3D.Name = "mnuB_Durchmesser3D"
        Me.mnuB_Durchmesser3D.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Winkel3D
        '
        Me.mnuB_Winkel3D.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Winkel3D.Image = My.Resources.Resources._1Ü_2B_3DWinkel
        Me.mnuB_Winkel3D.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Winkel3D.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Winkel3D.Name = "mnuB_Winkel3D"
        Me.mnuB_Winkel3D.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Sort
        '
        Me.mnuB_Sort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Sort.Image = My.Resources.Resources._1Ü_2B_Sort
        Me.mnuB_Sort.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Sort.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Sort.Name = "mnuB_Sort"
        Me.mnuB_Sort.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Bruch
        '
        Me.mnuB_Bruch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Bruch.Image = My.Resources.Resources._1Ü_2B_Bru
        Me.mnuB_Bruch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Bruch.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Bruch.Name = "mnuB_Bruch"
        Me.mnuB_Bruch.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_BruchEntfernen
        '
        Me.mnuB_BruchEntfernen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_BruchEntfernen.Image = My.Resources.Resources._1Ü_2B_BruEnt
        Me.mnuB_BruchEntfernen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_BruchEntfernen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_BruchEntfernen.Name = "mnuB_BruchEntfernen"
        Me.mnuB_BruchEntfernen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_StilPmSetzen
        '
        Me.mnuB_StilPmSetzen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_StilPmSetzen.Image = My.Resources.Resources._1Ü_2B_StilPM
        Me.mnuB_StilPmSetzen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_StilPmSetzen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_StilPmSetzen.Name = "mnuB_StilPmSetzen"
        Me.mnuB_StilPmSetzen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Textbearbeitung
        '
        Me.mnuB_Textbearbeitung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Textbearbeitung.Image = My.Resources.Resources._1Ü_2B_TextBearb
        Me.mnuB_Textbearbeitung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Textbearbeitung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Textbearbeitung.Name = "mnuB_Textbearbeitung"
        Me.mnuB_Textbearbeitung.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Toleranz
        '
        Me.mnuB_Toleranz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_Toleranz.Image = My.Resources.Resources._1Ü_2S_Tol
        Me.mnuB_Toleranz.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_Toleranz.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_Toleranz.Name = "mnuB_Toleranz"
        Me.mnuB_Toleranz.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_ToleranzListe
        '
        Me.mnuB_ToleranzListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuB_ToleranzListe.Image = My.Resources.Resources._1Ü_2S_TolListe
        Me.mnuB_ToleranzListe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuB_ToleranzListe.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuB_ToleranzListe.Name = "mnuB_ToleranzListe"
        Me.mnuB_ToleranzListe.Size = New System.Drawing.Size(40, 40)
        '
        'mnuB_Separator
        '
        Me.mnuB_Separator.AutoSize = False
        Me.mnuB_Separator.Name = "mnuB_Separator"
        Me.mnuB_Separator.Size = New System.Drawing.Size(2000, 0)
        '
        'mnuM_Scheibe
        '
        Me.mnuM_Scheibe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Scheibe.Image = My.Resources.Resources._1Ü_3M_Scheibe
        Me.mnuM_Scheibe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Scheibe.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Scheibe.Name = "mnuM_Scheibe"
        Me.mnuM_Scheibe.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Sicherung
        '
        Me.mnuM_Sicherung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Sicherung.Image = My.Resources.Resources._1Ü_1M_Sicherung
        Me.mnuM_Sicherung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Sicherung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Sicherung.Name = "mnuM_Sicherung"
        Me.mnuM_Sicherung.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Mutter
        '
        Me.mnuM_Mutter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Mutter.Image = My.Resources.Resources._1Ü_3M_Mutter
        Me.mnuM_Mutter.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Mutter.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Mutter.Name = "mnuM_Mutter"
        Me.mnuM_Mutter.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Zylinderschraube
        '
        Me.mnuM_Zylinderschraube.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Zylinderschraube.Image = My.Resources.Resources._1Ü_3M_SKi
        Me.mnuM_Zylinderschraube.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Zylinderschraube.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Zylinderschraube.Name = "mnuM_Zylinderschraube"
        Me.mnuM_Zylinderschraube.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Sechskantschraube
        '
        Me.mnuM_Sechskantschraube.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Sechskantschraube.Image = My.Resources.Resources._1Ü_3M_SKa
        Me.mnuM_Sechskantschraube.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Sechskantschraube.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Sechskantschraube.Name = "mnuM_Sechskantschraube"
        Me.mnuM_Sechskantschraube.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Senkschrauben
        '
        Me.mnuM_Senkschrauben.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Senkschrauben.Image = My.Resources.Resources._1Ü_3M_SenK
        Me.mnuM_Senkschrauben.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Senkschrauben.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Senkschrauben.Name = "mnuM_Senkschrauben"
        Me.mnuM_Senkschrauben.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_GeStift
        '
        Me.mnuM_GeStift.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_GeStift.Image = My.Resources.Resources._1Ü_3M_GeSift
        Me.mnuM_GeStift.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_GeStift.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_GeStift.Name = "mnuM_GeStift"
        Me.mnuM_GeStift.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Sicherungsringe
        '
        Me.mnuM_Sicherungsringe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Sicherungsringe.Image = My.Resources.Resources._1Ü_3M_Sich
        Me.mnuM_Sicherungsringe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Sicherungsringe.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Sicherungsringe.Name = "mnuM_Sicherungsringe"
        Me.mnuM_Sicherungsringe.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Feder
        '
        Me.mnuM_Feder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Feder.Image = My.Resources.Resources._1Ü_3M_Feder
        Me.mnuM_Feder.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Feder.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Feder.Name = "mnuM_Feder"
        Me.mnuM_Feder.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Profil
        '
        Me.mnuM_Profil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Profil.Image = My.Resources.Resources._1Ü_3M_Profil
        Me.mnuM_Profil.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Profil.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Profil.Name = "mnuM_Profil"
        Me.mnuM_Profil.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Kugellager
        '
        Me.mnuM_Kugellager.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Kugellager.Image = My.Resources.Resources._1Ü_3M_Kugellager
        Me.mnuM_Kugellager.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Kugellager.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Kugellager.Name = "mnuM_Kugellager"
        Me.mnuM_Kugellager.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Bolzen
        '
        Me.mnuM_Bolzen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Bolzen.Image = My.Resources.Resources._1Ü_3M_Bolzen
        Me.mnuM_Bolzen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Bolzen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Bolzen.Name = "mnuM_Bolzen"
        Me.mnuM_Bolzen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Zahn
        '
        Me.mnuM_Zahn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuM_Zahn.Image = My.Resources.Resources._1Ü_3M_Zahnrad
        Me.mnuM_Zahn.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuM_Zahn.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuM_Zahn.Name = "mnuM_Zahn"
        Me.mnuM_Zahn.Size = New System.Drawing.Size(40, 40)
        '
        'mnuM_Separator
        '
        Me.mnuM_Separator.AutoSize = False
        Me.mnuM_Separator.Name = "mnuM_Separator"
        Me.mnuM_Separator.Size = New System.Drawing.Size(2000, 0)
        '
        'mnuV_Neu
        '
        Me.mnuV_Neu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuV_Neu.Image = My.Resources.Resources._1Ü_4O_neu
        Me.mnuV_Neu.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuV_Neu.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuV_Neu.Name = "mnuV_Neu"
        Me.mnuV_Neu.Size = New System.Drawing.Size(40, 40)
        '
        'mnuV_Ansicht
        '
        Me.mnuV_Ansicht.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuV_Ansicht.Image = My.Resources.Resources._1Ü_4O_Ansicht
        Me.mnuV_Ansicht.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuV_Ansicht.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuV_Ansicht.Name = "mnuV_Ansicht"
        Me.mnuV_Ansicht.Size = New System.Drawing.Size(40, 40)
        '
        'mnuV_Rahmen
        '
        Me.mnuV_Rahmen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuV_Rahmen.Image = My.Resources.Resources._1Ü_4O_Rahmen
        Me.mnuV_Rahmen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuV_Rahmen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuV_Rahmen.Name = "mnuV_Rahmen"
        Me.mnuV_Rahmen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuV_Öffnen
        '
        Me.mnuV_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuV_Öffnen.Image = My.Resources.Resources._1Ü_4O_öffnen
        Me.mnuV_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuV_Öffnen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuV_Öffnen.Name = "mnuV_Öffnen"
        Me.mnuV_Öffnen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuV_DatenEditor
        '
        Me.mnuV_DatenEditor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuV_DatenEditor.Image = My.Resources.Resources._1Ü_4O_DatenEditor
        Me.mnuV_DatenEditor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuV_DatenEditor.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuV_DatenEditor.Name = "mnuV_DatenEditor"
        Me.mnuV_DatenEditor.Size = New System.Drawing.Size(40, 40)
        '
        'mnuV_Pos
        '
        Me.mnuV_Pos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuV_Pos.Image = My.Resources.Resources._1Ü_2S_POS
        Me.mnuV_Pos.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuV_Pos.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuV_Pos.Name = "mnuV_Pos"
        Me.mnuV_Pos.Size = New System.Drawing.Size(40, 40)
        '
        'mnuV_STK
        '
        Me.mnuV_STK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuV_STK.Image = My.Resources.Resources._1Ü_4O_Stk
        Me.mnuV_STK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuV_STK.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuV_STK.Name = "mnuV_STK"
        Me.mnuV_STK.Size = New System.Drawing.Size(40, 40)
        '
        'mnuV_Separator
        '
        Me.mnuV_Separator.AutoSize = False
        Me.mnuV_Separator.Name = "mnuV_Separator"
        Me.mnuV_Separator.Size = New System.Drawing.Size(2000, 0)
        '
        'mnuP_Blockverwaltung
        '
        Me.mnuP_Blockverwaltung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_Blockverwaltung.Image = My.Resources.Resources._1Ü_4O_BV
        Me.mnuP_Blockverwaltung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_Blockverwaltung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_Blockverwaltung.Name = "mnuP_Blockverwaltung"
        Me.mnuP_Blockverwaltung.Size = New System.Drawing.Size(40, 40)
        '
        'mnuP_TAEM
        '
        Me.mnuP_TAEM.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_TAEM.Image = My.Resources.Resources._1Ü_4O_TAEM
        Me.mnuP_TAEM.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_TAEM.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_TAEM.Name = "mnuP_TAEM"
        Me.mnuP_TAEM.Size = New System.Drawing.Size(40, 40)
        '
        'mnuP_ElementeRedu
        '
        Me.mnuP_ElementeRedu.BackColor = System.Drawing.Color.Transparent
        Me.mnuP_ElementeRedu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_ElementeRedu.Image = My.Resources.Resources._1Ü_4O_ElementeReduzieren
        Me.mnuP_ElementeRedu.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_ElementeRedu.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_ElementeRedu.Name = "mnuP_ElementeRedu"
        Me.mnuP_ElementeRedu.Size = New System.Drawing.Size(40, 40)
        Me.mnuP_ElementeRedu.Text = "?"
        '
        'mnuP_Stapelverarbeitung
        '
        Me.mnuP_Stapelverarbeitung.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_Stapelverarbeitung.Image = My.Resources.Resources._1Ü_5P_Stapelverarbeirung
        Me.mnuP_Stapelverarbeitung.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_Stapelverarbeitung.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_Stapelverarbeitung.Name = "mnuP_Stapelverarbeitung"
        Me.mnuP_Stapelverarbeitung.Size = New System.Drawing.Size(40, 40)
        '
        'mnuP_Bohrlochliste
        '
        Me.mnuP_Bohrlochliste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_Bohrlochliste.Image = My.Resources.Resources._1Ü_5P_BLL
        Me.mnuP_Bohrlochliste.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_Bohrlochliste.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_Bohrlochliste.Name = "mnuP_Bohrlochliste"
        Me.mnuP_Bohrlochliste.Size = New System.Drawing.Size(40, 40)
        '
        'mnuP_AttListe
        '
        Me.mnuP_AttListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_AttListe.Image = My.Resources.Resources._1Ü_4O_Attribute
        Me.mnuP_AttListe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_AttListe.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_AttListe.Name = "mnuP_AttListe"
        Me.mnuP_AttListe.Size = New System.Drawing.Size(40, 40)
        '
        'mnuP_Design
        '
        Me.mnuP_Design.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_Design.Image = My.Resources.Resources._1Ü_5O_Design
        Me.mnuP_Design.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_Design.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_Design.Name = "mnuP_Design"
        Me.mnuP_Design.Size = New System.Drawing.Size(40, 40)
        '
        'mnuP_BKS
        '
        Me.mnuP_BKS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuP_BKS.Image = My.Resources.Resources._1Ü_6O_BKS
        Me.mnuP_BKS.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuP_BKS.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuP_BKS.Name = "mnuP_BKS"
        Me.mnuP_BKS.Size = New System.Drawing.Size(40, 40)
        '
        'mnuP_Separator
        '
        Me.mnuP_Separator.AutoSize = False
        Me.mnuP_Separator.Name = "mnuP_Separator"
        Me.mnuP_Separator.Size = New System.Drawing.Size(2000, 0)
        '
        'mnuO_Layer
        '
        Me.mnuO_Layer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuO_Layer.Image = My.Resources.Resources._1Ü_4O_Layer
        Me.mnuO_Layer.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuO_Layer.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuO_Layer.Name = "mnuO_Layer"
        Me.mnuO_Layer.Size = New System.Drawing.Size(40, 40)
        '
        'mnuO_LayerSeite
        '
        Me.mnuO_LayerSeite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuO_LayerSeite.Image = My.Resources.Resources._1Ü_4O_LayerSeite
        Me.mnuO_LayerSeite.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuO_LayerSeite.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuO_LayerSeite.Name = "mnuO_LayerSeite"
        Me.mnuO_LayerSeite.Size = New System.Drawing.Size(40, 40)
        '
        'mnuO_Einstellungen
        '
        Me.mnuO_Einstellungen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuO_Einstellungen.Image = My.Resources.Resources._1Ü_4O_Einstellungen
        Me.mnuO_Einstellungen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuO_Einstellungen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuO_Einstellungen.Name = "mnuO_Einstellungen"
        Me.mnuO_Einstellungen.Size = New System.Drawing.Size(40, 40)
        '
        'mnuO_Maßstab
        '
        Me.mnuO_Maßstab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuO_Maßstab.Image = My.Resources.Resources._1Ü_4O_MaßStab
        Me.mnuO_Maßstab.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuO_Maßstab.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuO_Maßstab.Name = "mnuO_Maßstab"
        Me.mnuO_Maßstab.Size = New System.Drawing.Size(40, 40)
        '
        'mnuO_RefListe
        '
        Me.mnuO_RefListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuO_RefListe.Image = My.Resources.Resources._1Ü_4O_Ref
        Me.mnuO_RefListe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuO_RefListe.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuO_RefListe.Name = "mnuO_RefListe"
        Me.mnuO_RefListe.Size = New System.Drawing.Size(40, 40)
        '
        'mnuO_EinListe
        '
        Me.mnuO_EinListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuO_EinListe.Image = My.Resources.Resources._1Ü_4O_EinSt
        Me.mnuO_EinListe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuO_EinListe.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuO_EinListe.Name = "mnuO_EinListe"
        Me.mnuO_EinListe.Size = New System.Drawing.Size(40, 40)
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsStartBcad, Me.Test1, Me.Test2, Me.mnuStVideo, Me.mnuOnlineAnzeige})
        Me.mnuTS.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.mnuTS.Location = New System.Drawing.Point(1, 550)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(551, 42)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 1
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
        'mnuTsStartBcad
        '
        Me.mnuTsStartBcad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsStartBcad.Image = My.Resources.Resources.mnuTsStartBcad
        Me.mnuTsStartBcad.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsStartBcad.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsStartBcad.Name = "mnuTsStartBcad"
        Me.mnuTsStartBcad.Size = New System.Drawing.Size(23, 28)
        '
        'Test1
        '
        Me.Test1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Test1.Image = CType(resources.GetObject("Test1.Image"), System.Drawing.Image)
        Me.Test1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Test1.Name = "Test1"
        Me.Test1.Size = New System.Drawing.Size(23, 35)
        Me.Test1.Text = "Test1"
        '
        'Test2
        '
        Me.Test2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Test2.Image = CType(resources.GetObject("Test2.Image"), System.Drawing.Image)
        Me.Test2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Test2.Name = "Test2"
        Me.Test2.Size = New System.Drawing.Size(23, 35)
        Me.Test2.Text = "Test2"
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
        'mnuOnlineAnzeige
        '
        Me.mnuOnlineAnzeige.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuOnlineAnzeige.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuOnlineAnzeige.Image = My.Resources.Resources.online_ON
        Me.mnuOnlineAnzeige.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuOnlineAnzeige.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuOnlineAnzeige.Margin = New System.Windows.Forms.Padding(0, 5, 20, 5)
        Me.mnuOnlineAnzeige.Name = "mnuOnlineAnzeige"
        Me.mnuOnlineAnzeige.Size = New System.Drawing.Size(34, 28)
        Me.mnuOnlineAnzeige.Visible = False
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.Controls.Add(Me.mnuÜbersicht)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L)
        Me.SC1.Panel2.Controls.Add(Me.IconGrößeT)
        Me.SC1.Size = New System.Drawing.Size(551, 549)
        Me.SC1.SplitterDistance = 361
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 2
        '
        'L
        '
        Me.L.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.CheckBoxes = True
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.HideSelection = False
        Me.L.HotTracking = True
        Me.L.Location = New System.Drawing.Point(0, 0)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(187, 494)
        Me.L.TabIndex = 25
        '
        'IconGrößeT
        '
        Me.IconGrößeT.BackColor = System.Drawing.Color.Transparent
        Me.IconGrößeT.Controls.Add(Me.IconGröße)
        Me.IconGrößeT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.IconGrößeT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconGrößeT.Location = New System.Drawing.Point(0, 494)
        Me.IconGrößeT.Name = "IconGrößeT"
        Me.IconGrößeT.Size = New System.Drawing.Size(187, 55)
        Me.IconGrößeT.TabIndex = 18
        Me.IconGrößeT.TabStop = False
        Me.IconGrößeT.Text = "IconGrößeT"
        '
        'IconGröße
        '
        Me.IconGröße.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.IconGröße.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IconGröße.LargeChange = 1
        Me.IconGröße.Location = New System.Drawing.Point(3, 16)
        Me.IconGröße.Maximum = 64
        Me.IconGröße.Minimum = 20
        Me.IconGröße.Name = "IconGröße"
        Me.IconGröße.Size = New System.Drawing.Size(181, 36)
        Me.IconGröße.TabIndex = 17
        Me.IconGröße.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.IconGröße.Value = 20
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 547)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(551, 3)
        Me.Panel4.TabIndex = 151
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(276, 256)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 152
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Übersicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(553, 593)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1500, 1500)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(20, 39)
        Me.Name = "Übersicht"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Übersicht"
        Me.mnuÜbersicht.ResumeLayout(False)
        Me.mnuÜbersicht.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.IconGrößeT.ResumeLayout(False)
        Me.IconGrößeT.PerformLayout()
        CType(Me.IconGröße, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
