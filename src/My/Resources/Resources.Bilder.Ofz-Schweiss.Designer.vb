Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Public Module Resources
        
        Public ReadOnly Property Ofz_W4_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W4_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Ofz_W5_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W5_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property OfzGen00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OfzGen00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property OfzGen01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OfzGen01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property OfzGen02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OfzGen02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property online_Hintergrund() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("online_Hintergrund", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property online_OFF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("online_OFF", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property online_ON() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("online_ON", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property PM_16x16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("PM_16x16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Public ReadOnly Property PM_2D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PM_2D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property PM_3D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PM_3D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property PM_3D2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PM_3D2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Poly01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Poly01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Poly02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Poly02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Poly03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Poly03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Poly04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Poly04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Pos3D_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pos3D_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property POSSTK_POS_LISTE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("POSSTK_POS_LISTE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property POSSTK_POS_PLUS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("POSSTK_POS_PLUS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property ProfilPosLinksDrehen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ProfilPosLinksDrehen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property ProfilPosLiReSchieben() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ProfilPosLiReSchieben", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property ProfilPosRechtsDrehen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ProfilPosRechtsDrehen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Radius01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Radius01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Radius02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Radius02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Radius03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Radius03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Radius04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Radius04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Radius05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Radius05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Radius06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Radius06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rahmen_Rand1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rahmen_Rand1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rahmen_Rand3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rahmen_Rand3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property RahmenMnuEdit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RahmenMnuEdit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property RahmenMnuIndex() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RahmenMnuIndex", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property RahmenMnuKopieren() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RahmenMnuKopieren", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property RahmenMnuLöschent() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RahmenMnuLöschent", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln3D_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln3D_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln3D_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln3D_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln3D_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln3D_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln3D_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln3D_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln3D_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln3D_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln3D_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln3D_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Rändeln3D_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Rändeln3D_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schraffur_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schraffur_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schraffur_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schraffur_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schraffur_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schraffur_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schraffur_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schraffur_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schraffur_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schraffur_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schraffur_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schraffur_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Drauf_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Drauf_09", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Links() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Links", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Links1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Links1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_Rechts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_Rechts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W2_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W2_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W2_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W2_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W2_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W2_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W2_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W2_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W2_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W2_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W3_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W3_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W3_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W3_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W3_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W3_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W3_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W3_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W3_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W3_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W3_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W3_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W4_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W4_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W4_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W4_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W4_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W4_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W4_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W4_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W4_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W4_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W4_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W4_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W5_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W5_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W5_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W5_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_07a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_07a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_08a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_08a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_09", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_09a() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_09a", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Public ReadOnly Property Schweiss_W6_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Schweiss_W6_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
