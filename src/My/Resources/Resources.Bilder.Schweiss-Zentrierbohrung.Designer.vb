Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Public Module Resources
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_13() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_13", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_13a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_13a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_14", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_14a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_14a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_15", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_15a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_15a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Schweiss_W6_18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_18", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SRing02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRing02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SRing03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRing03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SRing04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRing04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SRing05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRing05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SRing06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRing06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SRing07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRing07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property SRing08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SRing08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property StartLayout01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("StartLayout01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property StartLayout02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("StartLayout02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property StartLayout03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("StartLayout03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Stausleiste_17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Stausleiste_17", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property STK_AK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("STK_AK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TEXT_00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TEXT_00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TEXT_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TEXT_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TEXT_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TEXT_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Text04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Text04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Tol_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tol_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TolA_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TolA_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property TolA_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("TolA_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ts_Zahn3DAbhängikeit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ts_Zahn3DAbhängikeit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ts_ZahnAus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ts_ZahnAus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ts_ZahnLinks() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ts_ZahnLinks", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ts_ZahnRechts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ts_ZahnRechts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VerdecktSichtbar01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VerdecktSichtbar01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property VerdecktSichtbar02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VerdecktSichtbar02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung09", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property ZentrierBohrung10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZentrierBohrung10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
    End Module
End Namespace
