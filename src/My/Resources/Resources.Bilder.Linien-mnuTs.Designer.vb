Option Strict On
Option Explicit On

Namespace My.Resources
    
    Partial Public Module Resources
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LinienTyp_L1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinienTyp_L1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LinienTyp_L2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinienTyp_L2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LinienTyp_L3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinienTyp_L3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property LinienTyp_L4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LinienTyp_L4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Liste_00_KeinUser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Liste_00_KeinUser", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Liste_01_GleicherUser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Liste_01_GleicherUser", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Liste_01_OK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Liste_01_OK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Liste_02_GleicherUserAktiv() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Liste_02_GleicherUserAktiv", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Liste_03_AndererUser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Liste_03_AndererUser", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Liste_04_GleicherUserFalsch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Liste_04_GleicherUserFalsch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Liste_04_Warten() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Liste_04_Warten", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mittellinie_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mittellinie_01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mittellinie_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mittellinie_02", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mittellinie_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mittellinie_03", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mittellinie_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mittellinie_04", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mittellinie_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mittellinie_05", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property Mittellinie_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mittellinie_06", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnu_Aktuell() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnu_Aktuell", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnu_Fläche() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnu_Fläche", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnu_Körper() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnu_Körper", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnu_Standard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnu_Standard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnu_Tooltipl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnu_Tooltipl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnu_Verschieben() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnu_Verschieben", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuCM_einfügen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuCM_einfügen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuCM_erstellen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuCM_erstellen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuCM_hinzu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuCM_hinzu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuDoppelPfeilNachLinks() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuDoppelPfeilNachLinks", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuFormatieren() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuFormatieren", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuGehrungDre() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuGehrungDre", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuGehrungEin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuGehrungEin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPfeilNachunten() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPfeilNachunten", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPfeilNachUntenKreuz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPfeilNachUntenKreuz", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_aendern() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_aendern", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_aktuall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_aktuall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_block() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_block", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_einfügen_B() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_einfügen_B", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_einfügen_M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_einfügen_M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_Entfernen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_Entfernen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_gruppe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_gruppe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_Hinzu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_Hinzu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_KonAuflöß() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_KonAuflöß", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_KonHinzu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_KonHinzu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_Kopieren() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_Kopieren", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_Kopieren2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_Kopieren2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_loeschen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_loeschen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_neu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_neu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_oeffnen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_oeffnen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuPV_schliessen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuPV_schliessen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuStVideo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuStVideo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTE_InEingabe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTE_InEingabe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTE_InListe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTE_InListe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTE_Leer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTE_Leer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTol() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTol", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTs3DWahl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTs3DWahl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsAktuallisieren() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsAktuallisieren", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsAnlegen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsAnlegen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsAttListe() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsAttListe", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsAus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsAus", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsBereinig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsBereinig", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsBHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsBHS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsDrucken() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsDrucken", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsDrucken3D() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsDrucken3D", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsDruckenHoch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsDruckenHoch", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsDruckenQuer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsDruckenQuer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsDwg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsDwg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsEditor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsEditor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsEditorColor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsEditorColor", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsEinfügen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsEinfügen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsErw0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsErw0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsErw01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsErw01", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsErw1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsErw1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsExcel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsExcel", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsFix0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsFix0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsFix1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsFix1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsGroß() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsGroß", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsHi24l() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsHi24l", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsHil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsHil", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsInf() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsInf", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsKlein() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsKlein", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsKopieren() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsKopieren", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsLay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsLay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsLayAUS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsLayAUS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsLayEIN() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsLayEIN", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsLayS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsLayS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsLöschen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsLöschen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsMax0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsMax0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsMin() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsMin", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsNeuDWT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsNeuDWT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsNeueProjektEbene() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsNeueProjektEbene", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsNeuesProjekt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsNeuesProjekt", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsNullp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsNullp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK3", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK4() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK4", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK5", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK6", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK7() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK7", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOK8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOK8", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOnlBib() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOnlBib", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsOpen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsOpen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPaint() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPaint", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPfadInZeichnung() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPfadInZeichnung", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPfadWechseln() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPfadWechseln", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPfeiEntfernenl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPfeiEntfernenl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''Sucht eine lokalisierte Ressource vom Typ System.Drawing.Bitmap.
        '''</summary>
        Public ReadOnly Property mnuTsPfeil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mnuTsPfeil", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
