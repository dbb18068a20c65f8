Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Public Module Resources
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property BV_Zoom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BV_Zoom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property CM_AusR_Links() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CM_AusR_Links", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property CM_AusR_Rechts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CM_AusR_Rechts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property CM_AusR_Zentriert() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CM_AusR_Zentriert", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property DwgEditBerchFl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DwgEditBerchFl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property DwgEditBerchRd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DwgEditBerchRd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property DwgEditBerchRo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DwgEditBerchRo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property DwgEditBerchSk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DwgEditBerchSk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property DwgEditBerchVK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DwgEditBerchVK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST_SP_deu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST_SP_deu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST_SP_EngUsa() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST_SP_EngUsa", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property EINST08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EINST08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Einstellugen_Monitor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Einstellugen_Monitor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property eMailDrucken1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eMailDrucken1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property eMailSenden() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("eMailSenden", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Fase08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Fase08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Feder01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Feder01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Feder02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Feder02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Feder03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Feder03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Feder04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Feder04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Feder05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Feder05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Feder06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Feder06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_DURCH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_DURCH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_KREIS_L() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_KREIS_L", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_KREIS_LEER() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_KREIS_LEER", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_KREIS_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_KREIS_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_KREIS_S() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_KREIS_S", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W1_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W1_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W1_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W1_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W1_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W1_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W1_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W1_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_09", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property FLT_W2_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("FLT_W2_14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_A_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_A_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_A_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_A_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_A_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_A_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich_A_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich_A_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Freistich3D_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Freistich3D_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde_00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde_00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Gewinde8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Gewinde8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Hilfe_Home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hilfe_Home", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Hilfe_Vor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hilfe_Vor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Hilfe_zurück() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Hilfe_zurück", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F250() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F250", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F251() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F251", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F252() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F252", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F253() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F253", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F254() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F254", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F255() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F255", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Layer_F9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Layer_F9", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LayerW01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LayerW01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LayerW02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LayerW02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LayerW03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LayerW03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LayerW04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LayerW04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
