Namespace ZendeRo_Win_25
''' <summary>
''' Rahmen der 3D²-Bearbeitungen (Bohrung, Senkung, Nut, Einstich, Text, Rändel, Gewinde):
''' ErstellenStart bereitet CAD vor und merkt sich, wo die neuen Objekte beginnen; der Auftrag
''' zeichnet den Werkzeugkörper (Layer BIM_SUBTRACT) mit Mittel- und Hilfslinien; erstellenEnde
''' macht daraus einen Block, fügt ihn als Komponente ein (BricsCAD zieht die BIM_SUBTRACT-Körper
''' vom Festkörper ab) und schreibt die 3D²-Daten aus StrXdata als XData an den Block.
''' </summary>
Partial Module Fu3D

    ''' <summary>
    ''' Anwendungsname der 3D²-Daten in den XData der eingefügten Blöcke.
    ''' </summary>
    Public Const AppName3D2 As String = "ZENDERO_3D2"

    ''' <summary>
    ''' Anzahl der Name/Wert-Paare in jedem 3D²-Datensatz.
    ''' </summary>
    Private Const XdataPaare As Integer = 15

    ''' <summary>
    ''' Startet eine 3D²-Bearbeitung: verbindet mit CAD (Lizenz), verlangt den Modellbereich,
    ''' setzt die Rückgängig-Marke, blendet das Formular aus (mit Fix nur gesperrt), sichert BKS
    ''' und Parameter und legt den Layer BIM_SUBTRACT an. Gibt den Index zurück, ab dem die neuen
    ''' Objekte stehen, oder -1, wenn nichts erstellt werden darf.
    ''' </summary>
    Public Function ErstellenStart(ByVal Formular As Form, ByVal Fix As ToolStripButton) As Integer
        If CAD.Start(True, True, Formular) = False Then Return -1
        Try
            If CAD.ImPapierbereich() Then Return -1
            CAD.ZurückAnfang()
            Fenster.EinAus(Formular, False, Fix IsNot Nothing AndAlso Fix.Checked)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            ' Die Aufträge setzen ihre Werkzeugkörper auf diesen Layer; er muss dafür bestehen.
            Layer.Spezial("BIM_SUBTRACT", True, False, False, False)
            Return CAD.LetztesElementIndex()
        Catch ex As Exception
            If Expert Then FehlerMeldung("Fu3D.ErstellenStart")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Beendet eine 3D²-Bearbeitung. Die Objekte ab Anfang werden zum Block; WieErstellen 0 fügt
    ''' ihn einmal ein, 1 mehrfach bis ESC, 2 ersetzt gewählte Blöcke. Jeder neue Block bekommt die
    ''' 3D²-Daten. Ohne Daten (unbekannte Art oder Fehler im Auftrag) wird das Gezeichnete wieder
    ''' gelöscht. Danach werden Linienanzeige, Parameter, BKS und Formular wiederhergestellt.
    ''' </summary>
    Public Sub erstellenEnde(ByVal Formular As Form, ByVal WieErstellen As Short, ByVal Xdata As String, ByVal Anfang As Integer)
        If Anfang = -1 Then Exit Sub
        Try
            Dim Ende As Integer = CAD.LetztesElementIndex()
            If Xdata Is Nothing OrElse Xdata = "" OrElse Ende <= Anfang Then
                CAD.AuswahlsatzLöschen(Anfang, Ende)
            Else
                Dim Felder() As String = Xdata.Split("|"c)
                ' Bezeichnung und Beschriftung ergeben den Block- und Komponentennamen.
                Dim Bezeichnung As String = Felder(1)
                Dim Beschriftung As String = Felder(2)
                Dim Vorher As HashSet(Of String) = BlockReferenzen()
                Select Case WieErstellen
                    Case 1
                        Block.Einfügen3DH2("", Nothing, Anfang, Ende, Bezeichnung, Beschriftung, 0, 1, True, Xdata, Nothing, Nothing, True)
                    Case 2
                        Block.Tauschen3dH2("", Nothing, Anfang, Ende, Bezeichnung, Beschriftung, Xdata, Nothing)
                    Case Else
                        Block.Einfügen3DH2("", Nothing, Anfang, Ende, Bezeichnung, Beschriftung, 0, 1, False, Xdata, Nothing, Nothing, True)
                End Select
                ' Die 3D²-Daten kommen an jeden Block, der beim Einfügen neu entstanden ist.
                Dim Bereich As Object = CAD.Bereich()
                For I As Integer = 0 To CAD.LetztesElementIndex() - 1
                    Dim Objekt As Object = Bereich.Item(I)
                    If Objekt.ObjectName = "AcDbBlockReference" AndAlso Not Vorher.Contains(CStr(Objekt.Handle)) Then
                        XdataSchreiben(Objekt, Xdata)
                    End If
                Next
            End If
        Catch ex As Exception
            If Expert Then FehlerMeldung("Fu3D.erstellenEnde")
        End Try

        ' Das Erstellen schaltet die Linien-Layer ein; die Schalter des Formulars gelten wieder.
        Try
            MittellinieEinAus(CObj(Formular).Ma)
            HilfslinieEinAus(CObj(Formular).Ha)
        Catch ex As Exception
        End Try
        CAD.StatusAnzeige("", False, True)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        Try
            CAD.ZurückEnde()
        Catch ex As Exception
        End Try
        Fenster.EinAus(Formular, True, True)
    End Sub

    ''' <summary>
    ''' Handles aller Blockreferenzen im aktuellen Bereich.
    ''' </summary>
    Private Function BlockReferenzen() As HashSet(Of String)
        Dim Kennungen As New HashSet(Of String)
        Dim Bereich As Object = CAD.Bereich()
        For I As Integer = 0 To CAD.LetztesElementIndex() - 1
            Dim Objekt As Object = Bereich.Item(I)
            If Objekt.ObjectName = "AcDbBlockReference" Then Kennungen.Add(CStr(Objekt.Handle))
        Next
        Return Kennungen
    End Function

    ''' <summary>
    ''' Baut den 3D²-Datensatz einer Bearbeitung als Text, Felder getrennt durch "|":
    ''' Art|Bezeichnung|Text1|Text2|Name1|Wert1|…|Name15|Wert15. Art ist die Variante ("B1", "N2",
    ''' "E1" …), Bezeichnung ihr Name, Text1 die Beschriftung (z. B. "ø20x20"), Text2 eine Zusatzangabe
    ''' (Schrift, Gewinde, Norm). Es folgen immer 15 Name/Wert-Paare; freie Plätze sind "" und -1.
    ''' Werte stehen mit Dezimalpunkt. Überzählige leere Paare fallen weg, fehlende werden aufgefüllt;
    ''' "|" in einem Text wird zu "¦".
    ''' </summary>
    Public Function StrXdata(ByVal Art As String, ByVal Bezeichnung As String, ByVal Text1 As String, ByVal Text2 As String,
                             ByVal ParamArray NamenWerte() As Object) As String
        Dim Paare As New List(Of String())
        For I As Integer = 0 To NamenWerte.Length - 2 Step 2
            Paare.Add({Feld(CStr(NamenWerte(I))), DoubleInString(CDbl(NamenWerte(I + 1)))})
        Next
        While Paare.Count > XdataPaare AndAlso Paare(Paare.Count - 1)(0) = ""
            Paare.RemoveAt(Paare.Count - 1)
        End While
        While Paare.Count < XdataPaare
            Paare.Add({"", DoubleInString(-1)})
        End While

        Dim Felder As New List(Of String) From {Feld(Art), Feld(Bezeichnung), Feld(Text1), Feld(Text2)}
        For Each Paar As String() In Paare
            Felder.Add(Paar(0))
            Felder.Add(Paar(1))
        Next
        Return String.Join("|", Felder)
    End Function

    Private Function Feld(ByVal Text As String) As String
        If Text Is Nothing Then Return ""
        Return Text.Replace("|", "¦")
    End Function

    ''' <summary>
    ''' Schreibt einen Datensatz aus StrXdata als XData (App ZENDERO_3D2): die vier Texte als 1000,
    ''' jedes Paar als Name 1000 und Wert 1040.
    ''' </summary>
    Private Function XdataSchreiben(ByVal Objekt As Object, ByVal Xdata As String) As Boolean
        Try
            Dim Felder() As String = Xdata.Split("|"c)
            Dim Codes(Felder.Length) As Integer
            Dim Werte(Felder.Length) As Object
            Codes(0) = 1001 : Werte(0) = AppName3D2
            For I As Integer = 0 To Felder.Length - 1
                If I >= 4 AndAlso (I - 4) Mod 2 = 1 Then
                    Codes(I + 1) = 1040 : Werte(I + 1) = StringInDouble(Felder(I))
                Else
                    Codes(I + 1) = 1000 : Werte(I + 1) = Felder(I)
                End If
            Next
            Objekt.SetXData(Codes, Werte)
            Return True
        Catch ex As Exception
            If Expert Then FehlerMeldung("Fu3D.XdataSchreiben")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rundet eine Zahl (als Text) auf die eingestellten 3D-Dezimalstellen (O_EI\De3D, ohne
    ''' Eintrag 2) und lässt Nullen am Ende weg: "18,00860..." gibt "18,01".
    ''' </summary>
    Public Function NKSt(ByVal Wert As String) As String
        Dim Stellen As Integer = 2
        Dim Gespeichert As Object = Reg.Lesen("O_EI", "De3D")
        If Gespeichert IsNot Nothing Then Stellen = CInt(StringInDouble(Gespeichert))
        Stellen = Math.Max(0, Math.Min(Stellen, 10))
        Dim Zahl As Double = Math.Round(StringInDouble(Wert), Stellen, MidpointRounding.AwayFromZero)
        Return NachKommaNullEntfernen(Zahl.ToString("F" & Stellen.ToString))
    End Function

    ''' <summary>
    ''' Länge eines Bohrlochs mit Bohrerspitze. Die Spitze ist (D/2)/tan(Winkel/2) lang, z. B.
    ''' 6,00861 bei D 20 und 118°; ab 180° ist sie 0. Modus 2 gibt L2 = L1 + Spitze (Tiefe der
    ''' Spitze aus der Zylinderlänge), Modus 1 L1 = L2 - Spitze. Auf 5 Stellen gerundet.
    ''' </summary>
    Public Function LängeBerechnen(ByVal Modus As Short, ByVal D As Double, ByVal L1 As Double, ByVal L2 As Double, ByVal Winkel As Double) As Double
        Dim Spitze As Double = 0
        If Winkel > 0 And Winkel < 180 Then Spitze = (D / 2) / Math.Tan(GradInBogenmass(Winkel) / 2)
        Select Case Modus
            Case 1 : Return Math.Round(L2 - Spitze, 5)
            Case Else : Return Math.Round(L1 + Spitze, 5)
        End Select
    End Function

    ''' <summary>
    ''' Der Winkel am Anfang des gewählten Eintrags einer Spitzenwinkel-Liste ("118°   Stahl" gibt
    ''' 118, " 80°" gibt 80).
    ''' </summary>
    Public Function WertAusListeLesen(ByVal Liste As ComboBox) As Double
        Dim T As String = If(Liste.SelectedItem IsNot Nothing, Liste.SelectedItem.ToString, Liste.Text)
        Return StringInDouble(T)
    End Function

    ''' <summary>
    ''' Schaltet die 3D-Hilfslinien (Layer 7 der Seite 3E) nach dem Schalter ein oder aus. Ohne
    ''' Verbindung zu CAD geschieht nichts.
    ''' </summary>
    Public Sub HilfslinieEinAus(ByVal Schalter As CheckBox)
        LinienEinAus(Schalter.Checked, 7)
    End Sub

    ''' <summary>
    ''' Schaltet die 3D-Mittellinien (Layer 5 der Seite 3E) nach dem Schalter ein oder aus.
    ''' </summary>
    Public Sub MittellinieEinAus(ByVal Schalter As CheckBox)
        LinienEinAus(Schalter.Checked, 5)
    End Sub

    Private Sub LinienEinAus(ByVal Ein As Boolean, ByVal LayerNr As Short)
        If BCadObj Is Nothing Then Exit Sub
        Try
            Layer.NummerSeiteEin(Ein, LayerNr, "3E")
        Catch ex As Exception
            If Expert Then FehlerMeldung("Fu3D.LinienEinAus")
        End Try
    End Sub

End Module
End Namespace
