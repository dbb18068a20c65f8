' Holds the program-wide shared state and record types for a BricsCAD add-in: registry key paths,
' the COM application reference, fixed application names, and structures for title-block data,
' position numbers, holes, tolerances, thread tables and saved system variables. Because
' everything sits in a Module, every member is shared and reachable from anywhere in the namespace
' without qualification. The Public fields are mutable globals with no locking, so whichever code
' writes last wins. The structures only carry data and hold no logic, so any rules between their
' fields are kept by the code that fills them.
Option Explicit On
Option Infer Off
Namespace ZendeRo_Win_25
''' <summary>
''' Module members cannot be instantiated; fields like Expert keep one value for the whole process
''' until reassigned.
''' </summary>
Module Definitionen

    ' Booleschen Vergleich Sichern für Expertenmodus
    Public Expert As Boolean = False



    ' LICENS Daten

    Public Const AppKeyLOCAL As String = "HKEY_CURRENT_USER\"
    ''' <summary>
    ''' Both keys end in a backslash, so AppKeyLOCAL &amp; AppSubKey gives a full registry path and
    ''' a value name can be appended directly without adding a separator.
    ''' </summary>
    Public Const AppSubKey As String = "Software\ASK_PowerMenu\25\"

    ' Suchen ob Bricscad installiert

    Public Const AppKeyBcadName = "SOFTWARE\Bricsys\BricsCAD\V25"
    ''' <summary>
    ''' Unlike AppSubKey, this constant already contains the HKEY_CURRENT_USER hive, so it must not
    ''' be prefixed with AppKeyLOCAL again.
    ''' </summary>
    Public Const AppKeyRegName As String = "HKEY_CURRENT_USER\SOFTWARE\ASK_ELDABEX\"


    Public Const StilNamen As String = "PM mechanical"

    ''' <summary>
    ''' All title-block values, including date, scale and weight, are kept as String, so nothing
    ''' here parses or validates them; an unset field is Nothing, not an empty string.
    ''' </summary>
    Public Structure DB



        Public Index As String
        Public DateiNamen As String

        Public CadBezeichnung1 As String
        Public CadBezeichnung2 As String
        Public CadZeichnungsNamen As String
        Public CadErstellerNamen As String
        Public CadErstellDatum As String
        Public CadWaermebehandlung As String
        Public CadOberflaeche As String
        Public CadMassstab As String
        Public CadWerkstoff As String
        Public CadGewicht As String
        Public Bemerkung As String


    End Structure



    ' Extra Namen
    Public Const AppName1 As String = "ZENDERO_POS_NR"    ' Positionsnummer
    ''' <summary>
    ''' All names share the ZENDERO_ prefix; as Const values they are compiled into every caller, so
    ''' a change only takes effect after the callers are rebuilt.
    ''' </summary>
    Public Const AppName2 As String = "ZENDERO_TEILE_NR"  ' Teile Nummer mit Maß
    Public Const AppName3 As String = "ZENDERO_PLOT_KON"  ' Plot Layout Variable
    Public Const AppName4 As String = "ZENDERO_ZEICH_NR" ' Nummer zur Zeichnungsliste
    Public Const AppName5 As String = "ZENDERO_MASS" ' Massstab setzen für Erstellung 
    Public Const AppName7 As String = "ZENDERO_ZAHNRAD"
    Public Const AppName8 As String = "ZENDERO_ZAHNRAD_LDATEN"
    Public Const AppName9 As String = "ZENDERO_ANSICHT"
    Public Const AppName10 As String = "ZENDERO_RAHMEN_INFO"

    ''' <summary>
    ''' A full HKEY_CURRENT_USER path with a trailing backslash, so a subkey or value name can be
    ''' appended directly.
    ''' </summary>
    Public Const BCADKeyStart_64 = "HKEY_CURRENT_USER\Software\Bricsys\BricsCAD\V25x64\"

    Public KlickErwFix As Boolean

    ' AWodm Befehle Namen
    Public ListeLayerPM() As String
    ''' <summary>
    ''' ListeLayerPM above is Nothing until it is dimensioned with ReDim, so reading its Length
    ''' before then throws; this counter starts at 0 and is a separate field that nothing here ties
    ''' to the array size.
    ''' </summary>
    Public LayerNrAnzahl As Integer

    ''' <summary>
    ''' Follows the COM ProgID pattern Library.Class.Version, so it selects one specific registered
    ''' version of the application class.
    ''' </summary>
    Public BcadSchlüsselNamen As String = "BricscadApp.AcadApplication.25.0"

    ''' <summary>
    ''' Stays Nothing until assigned; any member call before that throws a NullReferenceException.
    ''' BCadVersion starts at 0.
    ''' </summary>
    Public BCadObj As BricscadApp.AcadApplication
    Public BCadVersion As Short


    ''' <summary>
    ''' Declared without an As clause, so the field is typed Object and accepts any value.
    ''' </summary>
    Public FensterSkalierungGesperrt

    ' Speicherung der Lisp Zeilen Nummern
    Public LISP_BMINSERT_ANFANG As Long
    ''' <summary>
    ''' Long is 64-bit in VB.NET; the start and end fields are separate and nothing here ensures
    ''' that the end is not below the start.
    ''' </summary>
    Public LISP_BMINSERT_ENDE As Long

    ''' <summary>
    ''' Both flags start as False and stay set until some code clears them, since module fields are
    ''' not reset between calls.
    ''' </summary>
    Public LISP_ENDE As Boolean = False
    Public LISP_ABBRUCH As Boolean = False

    ''' <summary>
    ''' The part number and its dimension are both kept as text, so a dimension such as a decimal
    ''' value is stored exactly as entered.
    ''' </summary>
    Public Structure ProfDaten

        Public TeileNr As String
        Public Maß As String

    End Structure

    ' Dabumbank Namen
    Public DatenBankNamen As String = "PV.dbf"
    ''' <summary>
    ''' The data file and the lock file share one base name and differ only in extension; neither
    ''' has a directory part.
    ''' </summary>
    Public DatenBankSperrDatei As String = "PV.dbl"

    ' Global Key
    Public Const GloKey As String = "O_EI"

    ' Globale Objekt Referenz
    Public ProfilObjekt As BricscadDb.AcadEntity

    ' Bricscad Fehler Membership Message
    Public CadMsgZ As Short = 0

    ' Gloabale Variablen Debügg Mode 
    Public StkDaten() As String  ' Zeichnungs Stücklistendaten

    ''' <summary>
    ''' Typed as System.Array, so any element type and rank can be stored; both start as Nothing and
    ''' must be checked before use.
    ''' </summary>
    Public RefListeKundenDaten As Array = Nothing
    Public RefListeProgrammDaten As Array = Nothing

#Region "Attributesätze"



    'Positionsnummer \1\17\96\
    ' \1\17 und\96\Ende 
    Structure PosNrSatz
        ''' <summary>
        ''' Each numeric value has its own unit string field, so value and unit are stored
        ''' separately. Objekt has no As clause and is Object. As a structure, assigning a PosNrSatz
        ''' copies every field.
        ''' </summary>
        Public PosAnzeige As String
        Public Positionsnummer As String
        Public ZeichnungNr As String
        Public Bezeichnung1 As String
        Public Bezeichnung2 As String
        Public Stückzahl As Short
        Public Länge As Double
        Public LängenEinheit As String
        Public Breite As Double
        Public Höhe As Double
        Public Gewicht As Double
        Public GewichtsEinheit As String
        Public Preis As Double
        Public PreisEinheit As String
        Public PosArt As Short
        Public Bemerkung As String
        Public Volumen As Double
        Public VolumenEinheit As String
        Public Dichte As Double
        Public DichteEinheit As String
        Public Material As String
        Public TeileNr As String
        Public TeileMaß As String
        Public Fehler As Boolean
        Public Objekt
        Public Texthöhe As Double
        Public WahlPositionsText As String
        Public TextPosition As Short   ' 1- Über 2 - Unter 3 - Rechts 4 - Links 
        Public Symbol As Short ' 1 - Rund 3 - Eck 3- Doppelkreis
        Public Trennzeichen As String ' Teilen Zeichen von Positionsnummer
        Public Umranden As Boolean
        Public FarbeAnpassen As Boolean
        Public UmrandungsArt As Short
        Public KundenRefDaten As String
        Public NichtBelegt As String
    End Structure

    Public Structure WahlWert
        Public Normnamen As String
        Public GewindeartNr As Short
        Public AnsichsNr As String
        Public Indexdatenliste As Short
        Public Indexlägenliste As Short
    End Structure

    ''' <summary>
    ''' The Daten array is Nothing in every new Wahl value, because declaring an array field inside
    ''' a structure does not allocate it.
    ''' </summary>
    Public Structure Wahl
        Public Daten() As WahlWert
        Public AKDatenSatz As Short
        Public Flankenwinkel As Double
    End Structure

    ''' <summary>
    ''' Coordinates are Double, while the diameter and tolerance are text; Obj has no As clause and
    ''' is typed Object.
    ''' </summary>
    Public Structure BohrLochList
        Public NR As Short
        Public Du As String
        Public Tol As String
        Public X As Double
        Public Y As Double
        Public Z As Double
        Public Bem As String
        Public Obj
        Public ST As Double
        Public So As Double
    End Structure

    ''' <summary>
    ''' Single holds about seven significant digits. Nothing keeps the fields consistent: with
    ''' Nennmaß 20 and OberesAbmaß 0.021 the code filling it must itself set Größtmaß to 20.021.
    ''' </summary>
    Public Structure Toleranz
        Public Nennmaß As Single
        Public ToleranzBuchtaben As String
        Public Qualität As Short
        Public OberesAbmaß As Single
        Public UnteresAbmaß As Single
        Public Größtmaß As Single
        Public Kleinstmaß As Single
        Public Liste As String
        Public Fehler As Boolean
    End Structure

    ' Durchmesser x,m,N,s,a,B,C,D in mm  
    Structure EinSatz
        Public d1 As Double
        Public d2 As Double
        Public m As Double
        Public N As Double
        Public s As Double
        Public a As Double
        Public B As Double
        Public d5 As Double
    End Structure

    ''' <summary>
    ''' Color is a value type and is copied with the structure, but Brush is a reference type, so
    ''' copies of an AnzeigeDaten share one brush object and disposing it affects all of them.
    ''' </summary>
    Structure AnzeigeDaten
        Public StiftColor As Drawing.Color
        Public FüllColor As Drawing.Brush
        Public Texthöhe As Short
    End Structure

    ' Gewinde DatenSatz
    Structure GwSatz

        Public nd As String
        Public MutterAußen As Double
        Public MutterKern As Double
        Public BolzenAußen As Double
        Public BolzenKern As Double
        Public P As Double
        Public Flankenwinkel As Double

    End Structure


    Public Structure LiNuten
        Public Daten As String
        Public Länge As String
        Public Überschrift As String
        Public Beschreibung As String
    End Structure

    Public Structure LiTnut
        Public Daten As String
        Public Überschrift As String
        Public Beschreibung As String
    End Structure

    Public Structure LiFrei
        Public Daten As String
        Public Überschrift As String
        Public Beschreibung As String
    End Structure

    Public Structure LiEinstich
        Public Daten As String
        Public DatenZeile As Array
        Public Überschrift As String
        Public Beschreibung As String
    End Structure

    Public Structure LiGe
        ''' <summary>
        ''' Anzahl is a separate Short field, so it can differ from the actual length of LG and is
        ''' limited to 32767.
        ''' </summary>
        Public LG() As GwSatz
        Public Anzahl As Short
        ' Steuer Anweisung Automatisch erstellte Liste oder Benutzer Listen
        Public Überschrift As String
        ' Zusatz Zeichen für Benutzer Listen
        Public Zusatzliste As String
    End Structure

    Public Structure AttSatz
        Public AF As String ' Antriebs oder Führugsseite
        Public We As String ' Wellenende Wa oder Aussengewinde We 
        Public BE As String ' B= Bombiert E = Entlastungstisch s= 0
        Public SK As Double ' Außendurchesser Schaftweite  mm
    End Structure

    ' Layer und Seiten Namen 
    Structure LayerSeitenNamenPrüfung
        ''' <summary>
        ''' Number and page are kept both as text and as Short (LN, LSN); nothing here keeps the two
        ''' forms in step.
        ''' </summary>
        Public LayerNummer As String
        Public LayerNamen As String
        Public LayerSeitenNummer As String
        Public LN As Short
        Public LSN As Short
        Public LayerInPmLayerSystem As Boolean
    End Structure

    ''' <summary>
    ''' Same layout as LiGe: the array and its Anzahl count are separate fields.
    ''' </summary>
    Public Structure LiAtt
        Public La() As AttSatz
        Public Anzahl As Short
    End Structure

    Public Structure LiSenk
        Public Daten As String
        Public Überschrift As String
        Public FürSchrauben As String

        ' Optionale Angabe
        Public SenkWinkel As Double

        ' Optionale Angabe für mehrere Schritte Senkungen oder Reibahlen
        Public d2mehrFach As String ' 6.6/70.5° H7,Z,5;11.5/2.5,H7,Z,8.0
        Public t1mehrFach As String ' 6.6/70.5° H7,Z,5;11.5/2.5,H7,Z,8.0

        ' Ergänzung der Darstellungsart 
        Public t1t2unterschiedlich As Boolean

        ' Optionale Angabe für Dinformation
        Public DinBez As String

    End Structure

    Public Structure LiZentr
        Public Daten As String
        Public Überschrift As String
        Public Beschreibung As String
    End Structure

    Public Structure LiBohr
        Public Daten As String
        Public Überschrift As String
    End Structure


#End Region

#Region "Aktopmenu"

    ''' <summary>
    ''' These are structure-valued module fields, so Programm.Namen = x changes the global in place,
    ''' but copying Programm into a local and changing the copy does not write back.
    ''' </summary>
    Public Programm As Prog

    Public DatenAltParameter As AP

    Public PosDatenSteuerung As PosDS

    ''' <summary>
    ''' The Date fields default to Date.MinValue and the Booleans to False until they are assigned.
    ''' </summary>
    Public Structure Prog
        Public Überschrift As String
        Public Namen As String
        Public Lizenziert As Boolean
        Public FehlerMeldung As String
        Public ProgArtWahl As Short
        Public AblaufDatum As Date
        Public AkInternetDatum As Date
        Public LicKey As String
        Public unbegrenzt As Boolean
        Public FestplattenAbhänig As Boolean
        Public HändlerVersion As Boolean
        Public TestVersion As Boolean
    End Structure

    ''' <summary>
    ''' Each field is named after a CAD system variable and holds one value for it; SNAPUNIT is
    ''' Object, so it can hold any value type.
    ''' </summary>
    Public Structure AP
        Public Fehler As Boolean

        ' bez Autokad Mechanical

        Public CLAYER As String              ' Aktueller Layer                         
        Public OSMODE As Short              ' Objektfangmodus
        Public OSMODE3D As Short            ' Erweiterte 3D Objekt Fangmodi zulassen
        Public SNAPMODE As Short            ' Fang ein
        Public SNAPUNIT As Object           ' Rastergröße
        Public SNAPTYPE As Short            ' Rasterfang Darstellung
        Public ATTREQ As Short              ' Attribut Abfrage ein - aus Standart Wert Abfrage  
        Public ATTDIA As Short              ' Attribut Dialog - Werte Eingbaen im Zeichnungsfenster
        Public UCSICON As Short             ' Ucs Symbol ein 1 aus 0 Ucs ' Symbal deaktiviert
        Public TEXTSTYLE As String          ' Aktueller Textstil
        Public CMLEADERSTYLE As String      ' Aktueller Mehrfach Führungsline Style

        Public QUADDISPLAY As Short       ' Effektives Kadrat
        Public DYNMODE As Short           ' Dynamische Eingbaen Wert abfrage in Zeichnungsfenster
        Public ROLLOVERTIPS As Short      ' Hilfe Pfeil in aden Hypelink texten auch bei / Objektfang

        Public ORTHOMODE As Short
        Public AUTOSNAP As Short
        Public SELECTIONMODES As Short

    End Structure

#End Region

#Region "Renci"

    Public Structure PosNSPR
        Public NamenAlias As String ' Ascii Kürzelnamen für Schnell Eingabe auch Datei Alias Namen
        Public Sichtbar As Boolean  ' Soll für die Positionsnummern Bemaßung gezeichnet werden 
        Public PosHinzu As Boolean  ' Soll in der Post Nummern Disign Liste stehen 
        Public Rechtsbündig As Boolean ' Für Nummernliste rechtsbündig setzten
    End Structure

    ''' <summary>
    ''' Zeile is Nothing until it is dimensioned, so each PosDS value must have its array allocated
    ''' before it is indexed.
    ''' </summary>
    Public Structure PosDS
        Public Zeile() As PosNSPR
    End Structure

#End Region


    ''' <summary>
    ''' Obj keeps a live reference to a drawing entity, not a copy of its data.
    ''' </summary>
    Public Structure ZahnradInfo
        Public Obj As BricscadDb.AcadEntity

        Public Kennung As String
        Public z As Double
        Public m As Double
        Public DBH As Double

        Public c As Double
        Public Pvf As Double
        Public KKK As Double
        Public BoAdLg As Double

        Public ND1 As Double
        Public NL1 As Double
        Public ND2 As Double
        Public NL2 As Double

        Public Fehler As Boolean
    End Structure


    ''' <summary>
    ''' Declared as Public fields rather than Const, so any code can reassign these addresses at
    ''' runtime.
    ''' </summary>
    Public UrlHomepage As String = "https://www.ask-eldabex.de"
    Public UrlFarben As String = "https://www.ask-eldabex.de/Schulung/ASK Eldabex - RAL Farben.pdf"
    Public UrlNews As String = "https://www.ask-eldabex.de/Info/News/News.html"
    Public UrlHilfe As String = "https://www.ask-eldabex.de/Info/ZendeRo_Win_25/"

    ''' <summary>
    ''' Three elements at index 0 to 2; since the array is a Public field, any caller can change the
    ''' elements or replace the whole array.
    ''' </summary>
    Public BefehlsÜbersichtStartHöhe() As Short = {450, 500, 575}





End Module
End Namespace
