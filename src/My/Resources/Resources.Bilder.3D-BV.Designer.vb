Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Public Module Resources

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_01_Bohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_01_Bohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_01_Einstich() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_01_Einstich", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_01_Gewinde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_01_Gewinde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_01_GewindeZapfen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_01_GewindeZapfen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_01_NutTaschen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_01_NutTaschen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_01_Text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_01_Text", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_01_Zentrierbohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_01_Zentrierbohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_Bohrbild() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_Bohrbild", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_Bohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_Bohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_Einstich() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_Einstich", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_Gewinde() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_Gewinde", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_GewindeZapfen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_GewindeZapfen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_NutTaschen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_NutTaschen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_Text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_Text", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_02_Zentrierbohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_02_Zentrierbohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_03_Bohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_03_Bohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_03_NutTaschen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_03_NutTaschen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_03_Pos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_03_Pos", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_03_Zentrierbohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_03_Zentrierbohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_04_Bohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_04_Bohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_04_Post() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_04_Post", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_04_Post1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_04_Post1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property _3D_04_Zentrierbohrung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("3D_04_Zentrierbohrung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.String.
        '''</summary>
        Public ReadOnly Property _String() As String
            Get
                Return ResourceManager.GetString("String", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Anscicht_Bruch_H() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Anscicht_Bruch_H", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Anscicht_Bruch_V() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Anscicht_Bruch_V", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Bruch_L1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Bruch_L1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Bruch_L2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Bruch_L2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Bruch_L3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Bruch_L3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Bruch_L4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Bruch_L4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Einzelheit_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Einzelheit_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Einzelheit_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Einzelheit_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Schnitt_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Schnitt_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Schnitt_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Schnitt_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Schnitt_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Schnitt_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Schnitt_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Schnitt_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Wahl_VH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Wahl_VH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Wahl_VL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Wahl_VL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Wahl_VO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Wahl_VO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Wahl_VR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Wahl_VR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Wahl_VU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Wahl_VU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ansicht_Wahl_VV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ansicht_Wahl_VV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtExplode() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtExplode", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_ML() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_ML", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_MM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_MM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_MR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_MR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_MRR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_MRR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_OL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_OL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_OM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_OM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_OR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_OR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_UL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_UL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_UM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_UM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property AnsichtWahl_UR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AnsichtWahl_UR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ATT_BLOCK_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ATT_BLOCK_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ATT_BLOCK_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ATT_BLOCK_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ATT_BLOCK_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ATT_BLOCK_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ATT_BLOCK_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ATT_BLOCK_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ATT_BLOCK_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ATT_BLOCK_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ATT_BLOCK_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ATT_BLOCK_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_G() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_G", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_G0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_G0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_G1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_G1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_G2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_G2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_Gr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_Gr", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_KL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_KL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_PG() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_PG", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_PM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_PM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_Qu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_Qu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_ST() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_ST", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_T0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_T0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_T1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_T1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_T2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_T2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_T3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_T3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_TH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_TH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_TU() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_TU", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_TÜ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_TÜ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_TV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_TV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_Ue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_Ue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_Um() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_Um", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_Un() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_Un", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bem_x45() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bem_x45", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_A() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_A", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_AF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_AF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_F() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_F", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_O() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_O", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_V() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_V", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_W() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_W", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_X() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_X", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_Y() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_Y", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BKS_Z() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BKS_Z", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Bohrung8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bohrung8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BrowserGrafik() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BrowserGrafik", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BrowserText() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BrowserText", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BV_Einfügen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BV_Einfügen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BV_Farbe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BV_Farbe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BV_löschen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BV_löschen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BV_Neu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BV_Neu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BV_Pfad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BV_Pfad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BV_Text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BV_Text", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
