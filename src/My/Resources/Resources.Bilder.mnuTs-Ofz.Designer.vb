Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Public Partial Module Resources
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPfeilNachOben() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPfeilNachOben", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPfeilNachUnten() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPfeilNachUnten", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPlPo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPlPo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPlPo1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPlPo1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPlPo2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPlPo2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPos() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPos", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPos3D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPos3D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPosKopie() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPosKopie", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPosSort() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPosSort", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPosSortSTK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPosSortSTK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPosStkEig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPosStkEig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPosWahl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPosWahl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPosZeigen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPosZeigen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPro1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPro1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPro2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPro2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPro3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPro3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsRahmenAk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsRahmenAk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsRahmenDeAk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsRahmenDeAk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsRahmenZeigen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsRahmenZeigen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsRef() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsRef", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsReset() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsReset", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsSichAls() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsSichAls", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsSpeichern() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsSpeichern", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsSpeichernAusgegraut() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsSpeichernAusgegraut", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsStart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsStart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsStartBcad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsStartBcad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsStartp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsStartp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsStk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsStk", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsStkEinfügen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsStkEinfügen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsStop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsStop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsSuchen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsSuchen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsSuchenAb() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsSuchenAb", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsSuchenAuf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsSuchenAuf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsTabelle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsTabelle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsUmbenennen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsUmbenennen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsVerzeichnisImExplorerÖffnen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsVerzeichnisImExplorerÖffnen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsVorschau() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsVorschau", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsWkzp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsWkzp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsZoomGrenzen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsZoomGrenzen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MSG_Abbruch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSG_Abbruch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MSG_Frage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSG_Frage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property MSG_Info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MSG_Info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property NUT_8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NUT_8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_09", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1A_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1A_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_09", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1a_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1a_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_09", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_10", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_11", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1b_12() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1b_12", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W1c_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W1c_08", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W2_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W2_07", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W3_00() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W3_00", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W3_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W3_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W4_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W4_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Ofz_W4_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Ofz_W4_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
