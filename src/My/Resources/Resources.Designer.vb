Namespace My.Resources
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Partial Public Module Resources
    
    Private resourceMan As Global.System.Resources.ResourceManager
    
    Private resourceCulture As Global.System.Globalization.CultureInfo
    
    '<summary>
    '  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ZendeRo_Win_25.Resources", GetType(Resources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property
    
    '<summary>
    '  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
    '  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set
            resourceCulture = value
        End Set
    End Property
    
    Public ReadOnly Property _01_Antrieb() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("01_Antrieb", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _02_Achse() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("02_Achse", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _04_Mehrfach() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("04_Mehrfach", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Ä_FA() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Ä_FA", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Ä_PO() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Ä_PO", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Ä_RA() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Ä_RA", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Ä_TE() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Ä_TE", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Ä_VD() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Ä_VD", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1M_Sicherung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1M_Sicherung", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_3D() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_3D", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_BO() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_BO", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_EIN() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_EIN", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_GE() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_GE", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_MIT() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_MIT", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_NU() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_NU", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_SCH() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_SCH", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_1Z_SE() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_1Z_SE", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_3DDurch() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_3DDurch", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_3DHor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_3DHor", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_3DRadius() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_3DRadius", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_3DWinkel() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_3DWinkel", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Basis() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Basis", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Bogen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Bogen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Bru() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Bru", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_BruEnt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_BruEnt", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Durch() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Durch", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Ger() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Ger", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_halb() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_halb", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Hor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Hor", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Radius() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Radius", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Sort() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Sort", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_StilPM() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_StilPM", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_TextBearb() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_TextBearb", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_weiter() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_weiter", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_Winkel() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_Winkel", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2B_WinkelP() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2B_WinkelP", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_FLT() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_FLT", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_Freistich() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_Freistich", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_Kanten() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_Kanten", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_OFZ() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_OFZ", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_POS() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_POS", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_POS_2D() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_POS_2D", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_POS_3D() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_POS_3D", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_POS_3D1() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_POS_3D1", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_POS_3Dalle() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_POS_3Dalle", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_Rändeln() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_Rändeln", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_Schw() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_Schw", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_Text() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_Text", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_Tol() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_Tol", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_TolListe() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_TolListe", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_2S_Zentrierbohrung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_2S_Zentrierbohrung", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Bohrbild() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Bohrbild", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Bohrung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Bohrung", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_EchtGewinde() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_EchtGewinde", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Einstich() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Einstich", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Freistich() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Freistich", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Gewinde() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Gewinde", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_GewindeZapfen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_GewindeZapfen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_NutTaschen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_NutTaschen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_PositionListe() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_PositionListe", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Rändeln() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Rändeln", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Senkung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Senkung", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Text() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Text", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3D_Zentrierbohrung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3D_Zentrierbohrung", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Bolzen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Bolzen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Feder() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Feder", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_GeSift() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_GeSift", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Kugellager() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Kugellager", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Mutter() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Mutter", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Profil() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Profil", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Scheibe() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Scheibe", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_SenK() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_SenK", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Sich() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Sich", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_SKa() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_SKa", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_SKi() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_SKi", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_3M_Zahnrad() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_3M_Zahnrad", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_Ansicht() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_Ansicht", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_Attribute() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_Attribute", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_BV() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_BV", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_DatenEditor() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_DatenEditor", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_EDITOR() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_EDITOR", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_EinSt() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_EinSt", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_Einstellungen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_Einstellungen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_ElementeReduzieren() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_ElementeReduzieren", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_Layer() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_Layer", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_LayerSeite() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_LayerSeite", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_MaßStab() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_MaßStab", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_neu() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_neu", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_öffnen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_öffnen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_Rahmen() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_Rahmen", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_Ref() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_Ref", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_Stk() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_Stk", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_4O_TAEM() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_4O_TAEM", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_5O_Design() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_5O_Design", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_5P_BLL() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_5P_BLL", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_5P_Stapelverarbeirung() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_5P_Stapelverarbeirung", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _1Ü_6O_BKS() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("_1Ü_6O_BKS", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
    
    Public ReadOnly Property _3D_01_Bohrbild() As System.Drawing.Bitmap
        Get
            Dim obj As Object = ResourceManager.GetObject("3D_01_Bohrbild", resourceCulture)
            Return CType(obj,System.Drawing.Bitmap)
        End Get
    End Property
End Module
End Namespace
