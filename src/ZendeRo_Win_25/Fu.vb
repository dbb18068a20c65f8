Namespace ZendeRo_Win_25
''' <summary>
''' Allgemeine Funktionen des Programms: Zahlen und Winkel umwandeln, Vorschaubilder, Hilfe,
''' Meldungen, LISP-Listen, Browser-Einstellungen und Positionstexte. Die Mitglieder werden auch
''' ohne "Fu." aufgerufen, deshalb ist Fu ein Modul. Init, InternetOk und InternetZeit stehen in
''' einer eigenen Datei.
''' </summary>
Partial Module Fu

#Region "Zahlen und Winkel"

    ''' <summary>
    ''' Liest eine Zahl aus Text mit Dezimalkomma oder Dezimalpunkt, wie sie in den Normtabellen
    ''' ("12,5"), in der Registry und in den Zahlen für LISP ("12.5") steht. Leere Zellen, Nothing
    ''' und DBNull geben 0; nach der Zahl folgender Text wird nicht gelesen ("118°" gibt 118).
    ''' </summary>
    Public Function StringInDouble(ByVal Wert As Object) As Double
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return 0
        If TypeOf Wert Is Double Then Return CDbl(Wert)
        Dim T As String = CStr(Wert).Trim
        If T = "" Then Return 0
        ' Val liest immer mit Punkt und ohne Landeseinstellung, daher wird ein Komma zum Punkt.
        Return Val(T.Replace(",", "."))
    End Function

    ''' <summary>
    ''' Schreibt eine Zahl mit Dezimalpunkt und ohne Exponent, so wie LISP und die Befehlszeile sie
    ''' lesen ("2.5", nicht "2,5"). StringInDouble liest den Text wieder zurück.
    ''' </summary>
    Public Function DoubleInString(ByVal Wert As Double) As String
        Return Wert.ToString("0.############", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Entfernt die Nullen am Ende der Nachkommastellen und ein dann leeres Trennzeichen: "12,500"
    ''' gibt "12,5", "8,00" gibt "8", "100" bleibt "100". Das Trennzeichen (Komma oder Punkt) bleibt
    ''' wie es ist.
    ''' </summary>
    Public Function NachKommaNullEntfernen(ByVal Wert As Object) As String
        If Wert Is Nothing OrElse IsDBNull(Wert) Then Return ""
        Dim T As String = CStr(Wert).Trim
        ' Ohne Trennzeichen (oder mit Exponent) gibt es keine Nachkommastellen zu kürzen.
        If T.IndexOfAny({","c, "."c}) < 0 OrElse T.IndexOfAny({"E"c, "e"c}) >= 0 Then Return T
        T = T.TrimEnd("0"c).TrimEnd(","c, "."c)
        If T = "" Or T = "-" Then T = "0"
        Return T
    End Function

    Public Function GradInBogenmass(ByVal Grad As Double) As Double
        Return Grad * Math.PI / 180.0
    End Function

    Public Function BogenmassInGrad(ByVal Bogenmass As Double) As Double
        Return Bogenmass * 180.0 / Math.PI
    End Function

    ''' <summary>
    ''' Bringt einen Winkel im Bogenmaß in den Bereich 0 bis unter 2π, z. B. -π/2 gibt 3π/2 und 5π
    ''' gibt π.
    ''' </summary>
    Public Function BogenmassImmerPlusMax2PI(ByVal Bogenmass As Double) As Double
        Dim W As Double = Bogenmass Mod (2 * Math.PI)
        If W < 0 Then W += 2 * Math.PI
        ' Ein Rest knapp unter 0 wird durch die Addition zu genau 2π gerundet.
        If W >= 2 * Math.PI Then W = 0
        Return W
    End Function

#End Region

#Region "LISP"

    ''' <summary>
    ''' Punkt als LISP-Liste mit Dezimalpunkt: "(list 1.5 2 0)", mit MitZ False nur "(list 1.5 2)".
    ''' </summary>
    Public Function LispListErstellen(ByVal X As Double, ByVal Y As Double, ByVal Z As Double, ByVal MitZ As Boolean) As String
        Dim T As String = "(list " & DoubleInString(X) & " " & DoubleInString(Y)
        If MitZ Then T &= " " & DoubleInString(Z)
        Return T & ")"
    End Function

    ''' <summary>
    ''' Punkt als LISP-Liste. Index -1: P ist ein Punkt (x, y[, z]); sonst ist P eine Punkttabelle
    ''' P(Index, 0..2) wie in den CAD-Funktionen.
    ''' </summary>
    Public Function ObjektInList(ByVal P As Object, ByVal Index As Integer) As String
        If Index = -1 Then
            If P.Length >= 3 Then
                Return LispListErstellen(P(0), P(1), P(2), True)
            Else
                Return LispListErstellen(P(0), P(1), 0, False)
            End If
        End If
        Return LispListErstellen(P(Index, 0), P(Index, 1), P(Index, 2), True)
    End Function

#End Region

#Region "Texte und Namen"

    ''' <summary>
    ''' Ersetzt die in Datei- und Verzeichnisnamen verbotenen Zeichen \ / : * ? " &lt; &gt; | und
    ''' Steuerzeichen durch Ersatz ("" entfernt sie).
    ''' </summary>
    Public Function SonderZeichenEntfernenErsetzen(ByVal Text As String, ByVal Ersatz As String) As String
        If Text Is Nothing Then Return ""
        Dim SB As New System.Text.StringBuilder
        For Each Zeichen As Char In Text
            If "\/:*?""<>|".IndexOf(Zeichen) >= 0 OrElse Char.IsControl(Zeichen) Then
                SB.Append(Ersatz)
            Else
                SB.Append(Zeichen)
            End If
        Next
        Return SB.ToString
    End Function

    ''' <summary>
    ''' Macht aus einem Text einen gültigen Block- und Komponentennamen: die dort verbotenen Zeichen
    ''' &lt; &gt; / \ " : ; ? * | , = ` werden zu "_". "ASK|000934-M" gibt "ASK_000934-M", "M10x1,25"
    ''' gibt "M10x1_25".
    ''' </summary>
    Public Function NamenFilter(ByVal Namen As String) As String
        If Namen Is Nothing Then Return ""
        Dim SB As New System.Text.StringBuilder
        For Each Zeichen As Char In Namen
            If "<>/\"":;?*|,=`".IndexOf(Zeichen) >= 0 OrElse Char.IsControl(Zeichen) Then
                SB.Append("_"c)
            Else
                SB.Append(Zeichen)
            End If
        Next
        Return SB.ToString
    End Function

    ''' <summary>
    ''' Namen, wenn es ihn noch nicht gibt (Vorhanden), sonst "Namen 2", "Namen 3", ... : für neue
    ''' Ordner und Zeichnungen, die der Benutzer danach umbenennt.
    ''' </summary>
    Public Function FreierNamen(ByVal Namen As String, ByVal Vorhanden As Func(Of String, Boolean)) As String
        Dim Frei As String = Namen
        Dim Nr As Integer = 1
        Do While Vorhanden(Frei)
            Nr += 1
            Frei = Namen & " " & Nr.ToString
        Loop
        Return Frei
    End Function

#End Region

#Region "Warten und Meldungen"

    ''' <summary>
    ''' Wartet die angegebenen Sekunden; Fenster und Ereignisse laufen dabei weiter.
    ''' </summary>
    Public Sub Anhalten(ByVal Sekunden As Double)
        Dim Uhr As Stopwatch = Stopwatch.StartNew
        Do
            Application.DoEvents()
            If Uhr.Elapsed.TotalSeconds >= Sekunden Then Exit Do
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Zeigt, wo ein Fehler aufgetreten ist, mit dem Text des zuletzt abgefangenen Fehlers (Err).
    ''' Die Aufrufer stehen in Catch-Blöcken, meist hinter "If Expert".
    ''' </summary>
    Public Sub FehlerMeldung(ByVal Ort As String)
        Dim T As String = "Fehler in " & Ort
        If Err.Number <> 0 Then T &= vbNewLine & Err.Description
        Meldung.FehlerAnzeige(T, "A", "", Nothing, 410, 170)
    End Sub

    ''' <summary>
    ''' Öffnet die Hilfeseite Datei der Online-Hilfe (UrlHilfe) im Browser. Ist kein Browser da,
    ''' kommt eine Meldung statt eines Fehlers.
    ''' </summary>
    Public Sub HilfeDateiStart(ByVal Datei As String)
        Dim Adresse As String = UrlHilfe & Datei
        Try
            Process.Start(Adresse)
        Catch ex As Exception
            Meldung.FehlerAnzeige("Die Hilfe kann nicht geöffnet werden:" & vbNewLine & Adresse, "I", "", Nothing, 410, 170)
        End Try
    End Sub

#End Region

#Region "Bilder"

    ''' <summary>
    ''' Zeigt ein Vorschaubild in Bild. Ein Dateiname ohne Pfad ("3D_Bohrung_01.wmf") liegt im
    ''' Programmverzeichnis (Registry Pfad\App); ein voller Pfad ohne Endung (Bohrbild) bekommt
    ''' ".wmf". Der volle Pfad kommt in Bild.Tag, von dort öffnet ZoomBildAnzeigen das Bild.
    ''' Fehlt die Datei, bleibt das Bild leer; nur mit FehlerAnzeigen kommt eine Meldung.
    ''' Die Datei wird nicht gesperrt, sie kann danach umbenannt oder gelöscht werden.
    ''' Gibt True zurück, wenn das Bild angezeigt wird.
    ''' </summary>
    Public Function BildAnzeigen(ByVal Datei As String, ByVal Bild As PictureBox, ByVal Einpassen As Boolean, ByVal FehlerAnzeigen As Boolean) As Boolean
        Bild.Image = Nothing
        Bild.Tag = ""
        If Einpassen Then Bild.SizeMode = PictureBoxSizeMode.Zoom
        If Datei Is Nothing OrElse Datei = "" Then Return False

        Dim Pfad As String = BildPfad(Datei)
        Dim Grafik As Image = BildLaden(Pfad)
        If Grafik Is Nothing Then
            If FehlerAnzeigen Then Meldung.FehlerAnzeige("Bild nicht vorhanden:" & vbNewLine & Pfad, "I", "", Nothing, 410, 170)
            Return False
        End If
        Bild.Image = Grafik
        Bild.Tag = Pfad
        Return True
    End Function

    ''' <summary>
    ''' Öffnet das Zoomfenster (ZoomWmf) mit dem Bild aus Datei (dem Tag eines Vorschaubildes) auf
    ''' der Hintergrundfarbe der Vorschau. Ohne Bild bleibt das Fenster zu.
    ''' </summary>
    Public Sub ZoomBildAnzeigen(ByVal Datei As String, ByVal Hintergrund As Color, ByVal Besitzer As Form)
        If Datei Is Nothing OrElse Datei = "" Then Exit Sub
        Dim Grafik As Image = BildLaden(BildPfad(Datei))
        If Grafik Is Nothing Then Exit Sub
        With ZoomWmf
            .Bild.SizeMode = PictureBoxSizeMode.Zoom
            .Bild.BackColor = Hintergrund
            .Bild.Image = Grafik
            If .Visible Then
                .BringToFront()
            Else
                .Show(Besitzer)
            End If
        End With
    End Sub

    Private Function BildPfad(ByVal Datei As String) As String
        Dim Pfad As String = Datei
        If Not IO.Path.IsPathRooted(Pfad) Then Pfad = CStr(Reg.Lesen("Pfad", "App")) & Pfad
        If IO.Path.GetExtension(Pfad) = "" Then Pfad &= ".wmf"
        Return Pfad
    End Function

    ''' <summary>
    ''' Liest ein Bild (WMF, PNG, GIF, BMP) über den Speicher, damit die Datei frei bleibt. Nothing,
    ''' wenn die Datei fehlt oder kein Bild ist.
    ''' </summary>
    Private Function BildLaden(ByVal Pfad As String) As Image
        Try
            If Not IO.File.Exists(Pfad) Then Return Nothing
            Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Pfad)))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region

#Region "Browser"

    ''' <summary>
    ''' Schaltet den Normen-Browser zwischen Bildern mit Text und reinem Text um. NurEinstellen True
    ''' (beim Öffnen) stellt den gespeicherten Zustand her, False (Klick auf Schalter) wechselt ihn
    ''' und speichert ihn unter dem Key des Formulars. Mit Bildern ist jede Zeile BildHöhe hoch;
    ''' der Schalter zeigt den aktuellen Zustand (BrowserGrafik oder BrowserText).
    ''' </summary>
    Public Sub BrowserUmschaltenMitBilderText(ByVal Formular As Form, ByVal Browser As TreeView, ByVal Bilder As ImageList,
                                              ByVal BildHöhe As Integer, ByVal Schalter As Button, ByVal NurEinstellen As Boolean)
        Dim FormKey As String = FormularKey(Formular)
        Reg.Vorgabe(FormKey, "BrowserMGT", True)
        Dim MitBild As Boolean = CBool(Reg.Lesen(FormKey, "BrowserMGT"))
        If Not NurEinstellen Then
            MitBild = Not MitBild
            Reg.Schreiben(FormKey, "BrowserMGT", MitBild)
        End If

        Browser.BeginUpdate()
        If MitBild Then
            Browser.ImageList = Bilder
            Browser.ItemHeight = BildHöhe
        Else
            Browser.ImageList = Nothing
            Browser.ItemHeight = Browser.Font.Height + 4
        End If
        Browser.EndUpdate()
        If Browser.SelectedNode IsNot Nothing Then Browser.SelectedNode.EnsureVisible()

        Try
            Schalter.BackgroundImage = If(MitBild, My.Resources.BrowserGrafik, My.Resources.BrowserText)
        Catch ex As Exception
            ' Ohne die Programmbilder bleibt der Schalter, wie er ist.
        End Try
    End Sub

    ''' <summary>
    ''' Wählt im Browser den zuletzt gewählten Knoten wieder. Gespeichert ist er unter Key "BroPos"
    ''' als Knotenpfad und Index, z. B. "DIN6885-1\Welle\Achse\2". Fehlt der Eintrag oder der
    ''' Knoten, bleibt die Auswahl, wie sie ist.
    ''' </summary>
    Public Sub BrowserPosSetzen(ByVal Formular As Form, ByVal Browser As TreeView, ByVal Key As String)
        Dim Gespeichert As String = CStr(Reg.Lesen(Key, "BroPos"))
        If Gespeichert Is Nothing OrElse Gespeichert = "" Then Exit Sub
        Dim Teile() As String = Gespeichert.Split(Browser.PathSeparator.ToCharArray)
        ' Der letzte Teil ist der Index des Knotens, die Teile davor sind die Knotentexte.
        Dim Knoten As TreeNode = Nothing
        Dim Ebene As TreeNodeCollection = Browser.Nodes
        For I As Integer = 0 To Teile.Length - 2
            Dim Gefunden As TreeNode = Nothing
            For Each K As TreeNode In Ebene
                If K.Text = Teile(I) Then Gefunden = K : Exit For
            Next
            If Gefunden Is Nothing Then Exit For
            Knoten = Gefunden
            Ebene = Gefunden.Nodes
        Next
        If Knoten IsNot Nothing Then
            Browser.SelectedNode = Knoten
            Knoten.EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' Der Registry-Schlüssel eines Formulars ist seine Konstante Key; ohne sie sein Name.
    ''' </summary>
    Private Function FormularKey(ByVal Formular As Form) As String
        Try
            Return CStr(CObj(Formular).Key)
        Catch ex As Exception
            Return Formular.Name
        End Try
    End Function

#End Region

#Region "Listen in der Registry"

    ''' <summary>
    ''' Füllt die Auswahlliste mit den unter Key\Namen gespeicherten Einträgen (getrennt durch "|").
    ''' </summary>
    Public Sub ListeAdd(ByVal Liste As ComboBox, ByVal Namen As String, ByVal Key As String)
        Liste.Items.Clear()
        Dim Gespeichert As String = CStr(Reg.Lesen(Key, Namen))
        If Gespeichert Is Nothing Then Exit Sub
        For Each Eintrag As String In Gespeichert.Split("|"c)
            If Eintrag <> "" Then Liste.Items.Add(Eintrag)
        Next
    End Sub

    ''' <summary>
    ''' Nimmt den eingegebenen Text als ersten Eintrag in die Auswahlliste (ohne Doppelte, höchstens
    ''' MaxDropDownItems Einträge) und speichert die Liste unter Key\Namen.
    ''' </summary>
    Public Sub RegAdd(ByVal Liste As ComboBox, ByVal Namen As String, ByVal Key As String)
        Dim Eingabe As String = Liste.Text
        If Eingabe = "" Then Exit Sub
        ' "|" trennt die gespeicherten Einträge und darf im Eintrag nicht vorkommen.
        Dim Eintrag As String = Eingabe.Replace("|", "¦")
        Liste.Items.Remove(Eintrag)
        Liste.Items.Insert(0, Eintrag)
        While Liste.Items.Count > Math.Max(1, Liste.MaxDropDownItems)
            Liste.Items.RemoveAt(Liste.Items.Count - 1)
        End While
        Liste.Text = Eingabe
        Dim Einträge(Liste.Items.Count - 1) As String
        For I As Integer = 0 To Liste.Items.Count - 1 : Einträge(I) = CStr(Liste.Items(I)) : Next
        Reg.Schreiben(Key, Namen, String.Join("|", Einträge))
    End Sub

#End Region

#Region "Maßstab"

    ''' <summary>
    ''' Gibt den Maßstabsfaktor der Zeichnung (O_MA\SC, z. B. 100 für 1:100; ohne Eintrag 1) und
    ''' schreibt die Maßstabsbezeichnung (O_MA\MA) auf den Maßstab-Schalter des Formulars.
    ''' </summary>
    Public Function MassStab(ByVal Schalter As ToolStripButton) As Double
        Dim SC As Double = StringInDouble(Reg.Lesen("O_MA", "SC"))
        If SC <= 0 Then SC = 1
        Dim MA As String = CStr(Reg.Lesen("O_MA", "MA"))
        If MA Is Nothing OrElse MA = "" Then MA = "1:" & NachKommaNullEntfernen(SC.ToString)
        If Schalter IsNot Nothing Then Schalter.Text = MA
        Return SC
    End Function

#End Region

#Region "Positionsnummern"

    ''' <summary>
    ''' Anzahl der Zeilen der Positionsdaten (0 bis 19), wie sie Pos anzeigt.
    ''' </summary>
    Private Const PosZeilenAnzahl As Integer = 20

    ''' <summary>
    ''' Liest die Einstellungen der Positionsdaten-Zeilen nach PosDatenSteuerung. Jede Zeile steht
    ''' unter O_PE\Z00 bis Z19 als "Namenalias|Sichtbar|PosHinzu|Rechtsbündig". Ohne Eintrag ist
    ''' die Zeile sichtbar, ohne Alias, und nur die Positionsnummer (Zeile 1) kommt in den Text.
    ''' </summary>
    Public Sub LiWahlLesen()
        ReDim PosDatenSteuerung.Zeile(PosZeilenAnzahl - 1)
        For I As Integer = 0 To PosZeilenAnzahl - 1
            Dim Z As PosNSPR
            Z.NamenAlias = ""
            Z.Sichtbar = True
            Z.PosHinzu = (I = 1)
            Z.Rechtsbündig = False
            Dim Gespeichert As String = CStr(Reg.Lesen("O_PE", "Z" & I.ToString.PadLeft(2, "0"c)))
            If Gespeichert IsNot Nothing AndAlso Gespeichert <> "" Then
                Dim T() As String = Gespeichert.Split("|"c)
                Z.NamenAlias = T(0)
                If T.Length > 1 Then Z.Sichtbar = JaNein(T(1))
                If T.Length > 2 Then Z.PosHinzu = JaNein(T(2))
                If T.Length > 3 Then Z.Rechtsbündig = JaNein(T(3))
            End If
            PosDatenSteuerung.Zeile(I) = Z
        Next
    End Sub

    Private Function JaNein(ByVal T As String) As Boolean
        Return T.Trim = "1" OrElse T.Trim.ToLower = "true"
    End Function

    ''' <summary>
    ''' Setzt den Text einer Positionsnummer aus den Feldern zusammen, deren Zeile in
    ''' PosDatenSteuerung PosHinzu hat, in Zeilenfolge und getrennt durch Trennzeichen. Zahlen
    ''' ohne Wert (0) und leere Felder fallen weg; eine Einheit folgt ihrem Wert, wenn ihre Zeile
    ''' ebenfalls gewählt ist.
    ''' </summary>
    Public Function PositionsTextErstellen(ByVal Positionsnummer As String, ByVal ZeichnungNr As String, ByVal Bezeichnung1 As String, ByVal Bezeichnung2 As String,
                                           ByVal Stückzahl As String, ByVal Länge As Double, ByVal Breite As Double, ByVal Höhe As Double, ByVal LängenEinheit As String,
                                           ByVal Gewicht As Double, ByVal GewichtsEinheit As String, ByVal Preis As Double, ByVal PreisEinheit As String,
                                           ByVal Bemerkung As String, ByVal Volumen As Double, ByVal VolumenEinheit As String, ByVal Material As String,
                                           ByVal Trennzeichen As String) As String
        If PosDatenSteuerung.Zeile Is Nothing Then LiWahlLesen()
        Dim Teile As New List(Of String)
        ' Zeilennummern wie in Pos: 1 Positionsnummer … 8 Höhe, 9 Längeneinheit, 10 Gewicht,
        ' 11 Gewichtseinheit, 12 Preis, 13 Preiseinheit, 14 Volumen, 15 Volumeneinheit,
        ' 18 Material, 19 Bemerkung.
        PosTeil(Teile, 1, Positionsnummer)
        PosTeil(Teile, 2, ZeichnungNr)
        PosTeil(Teile, 3, Bezeichnung1)
        PosTeil(Teile, 4, Bezeichnung2)
        PosTeil(Teile, 5, Stückzahl)
        PosZahl(Teile, 6, Länge, 9, LängenEinheit)
        PosZahl(Teile, 7, Breite, 9, LängenEinheit)
        PosZahl(Teile, 8, Höhe, 9, LängenEinheit)
        PosZahl(Teile, 10, Gewicht, 11, GewichtsEinheit)
        PosZahl(Teile, 12, Preis, 13, PreisEinheit)
        PosZahl(Teile, 14, Volumen, 15, VolumenEinheit)
        PosTeil(Teile, 18, Material)
        PosTeil(Teile, 19, Bemerkung)
        Return String.Join(If(Trennzeichen, ""), Teile)
    End Function

    Private Function PosGewählt(ByVal Zeile As Integer) As Boolean
        Return Zeile <= PosDatenSteuerung.Zeile.GetUpperBound(0) AndAlso PosDatenSteuerung.Zeile(Zeile).PosHinzu
    End Function

    Private Sub PosTeil(ByVal Teile As List(Of String), ByVal Zeile As Integer, ByVal Wert As String)
        If PosGewählt(Zeile) AndAlso Wert IsNot Nothing AndAlso Wert.Trim <> "" Then Teile.Add(Wert.Trim)
    End Sub

    Private Sub PosZahl(ByVal Teile As List(Of String), ByVal Zeile As Integer, ByVal Wert As Double, ByVal EinheitZeile As Integer, ByVal Einheit As String)
        If Not PosGewählt(Zeile) OrElse Wert = 0 Then Exit Sub
        Dim T As String = NachKommaNullEntfernen(Wert.ToString)
        If PosGewählt(EinheitZeile) AndAlso Einheit IsNot Nothing AndAlso Einheit.Trim <> "" Then T &= " " & Einheit.Trim
        Teile.Add(T)
    End Sub

    ''' <summary>
    ''' Schreibt die Positionsnummer in die Positionsblase (Führung) einer 3D-Position.
    ''' </summary>
    Public Sub Position3DinDwgÄndern(ByVal Objekt As Object, ByVal Positionsnummer As String)
        Try
            Objekt.TextString = Positionsnummer
            Objekt.Update()
        Catch ex As Exception
            If Expert Then FehlerMeldung("Fu.Position3DinDwgÄndern")
        End Try
    End Sub

#End Region

End Module
End Namespace
