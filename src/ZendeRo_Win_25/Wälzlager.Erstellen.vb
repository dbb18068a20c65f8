' Draws the norm part chosen in the list L2 (ISO15, ISO104, ISO335, ISO2795J or ISO2795V) into the
' CAD drawing and turns the new elements into a block. It also builds the short designation and
' control states for the card, switches the filter inputs, and computes where two circles meet.
' Erstellen and AnzeigeAK both read the record that AkWahl.PosDatenSatz points to in AkWahl.Daten,
' so that index must be valid before either runs. Erstellen brackets its drawing with CAD save and
' restore calls that must stay paired: every exit after CAD.Start succeeds runs the restore
' sequence, in reverse order of the saves.
Imports System.Math
Imports System.Runtime.InteropServices
Namespace ZendeRo_Win_25
Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption next to the designation; AnzeigeAK sets it to "KZ" for the bearing norms and to "d1"
    ''' for the two ISO2795 bush forms.
    ''' </summary>
    Public WithEvents Text_0 As Label
    ''' <summary>
    ''' Shows the full designation text on KurzBez, which may be too long for the box.
    ''' </summary>
    Public WithEvents TT As ToolTip
    ''' <summary>
    ''' Enabled together with SuchEingabe, and only while FilterEin is checked.
    ''' </summary>
    Public WithEvents NurGanzeSpalte As CheckBox
    Public WithEvents FilterEin As CheckBox
    ''' <summary>
    ''' LS is enabled only while this box is both enabled and checked.
    ''' </summary>
    Public WithEvents mLS As CheckBox
    ''' <summary>
    ''' All three OK buttons share one switch, AnzeigeWahl(5) in AnzeigeAK.
    ''' </summary>
    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton

    ''' <summary>
    ''' One choice in the list: the norm name, the view number as text, and a list position.
    ''' </summary>
    Structure Datensatz
        Dim Normnamen As String
        Dim AnsichsNr As String
        Dim PosListe As Short
    End Structure

    ''' <summary>
    ''' Holds the records, with PosDatenSatz as the index of the current one in Daten.
    ''' </summary>
    Structure ListenWahl
        Dim Daten() As Datensatz
        Dim PosDatenSatz As Short
    End Structure

    ''' <summary>
    ''' Result of SchnittPunkt2Kreis: both intersection points, and Fehler set when the calculation
    ''' threw.
    ''' </summary>
    Structure KreisDaten
        Dim X1 As Double
        Dim Y1 As Double
        Dim X2 As Double
        Dim Y2 As Double
        Dim Fehler As Boolean
    End Structure


    ''' <summary>
    ''' WieErstellen 0 and 1 insert a block, differing only in the ninth argument passed to the
    ''' insert call; 2 replaces via Tauschen. Any other value still draws the geometry, but no block
    ''' call is made.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short)
        Dim Index1 As Integer
        Dim Index2 As Integer
        Dim BefVw As Double
        Dim ProfilDaten As ProfDaten

        ' Nothing is drawn or changed unless CAD.Start returns True. The state saved here (form
        ' state, coordinate system, old parameters) is restored at the end, and also in the
        ' paper-space early exit.
        If CAD.Start(True, True, Nothing) Then
            CAD.ZurückAnfang()

            CAD.StatusAnzeige(Sp.Wälz(0) & "  -  " & Sp.A(38), False, True)
            Fenster.EinAus(Me, False, True)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()

            ' Taken before drawing, so Index1 and the later Index2 mark the elements the drawing
            ' routine adds; Rotate, MoveDistance and the block calls all work on that pair.
            Index1 = CAD.LetztesElementIndex

            With L2.SelectedRows(0).Cells
                ' Three coordinates, handed to the drawing routine and then used as the reference
                ' point for Rotate and MoveDistance.
                Dim Punkt(2) As Double
                Dim Bohrungsdurchmesser As String
                Dim Ansichtsnummer As String
                Bohrungsdurchmesser = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                Ansichtsnummer = AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                ' The norm and the view are joined into one key such as "ISO15_5". In paper space
                ' only this combination is refused, and the early exit runs the same restore steps
                ' as the normal end so the form is shown again.
                Select Case Bohrungsdurchmesser & "_" & Ansichtsnummer
                    Case "ISO15_5"
                        If CAD.ImPapierbereich Then
                            CAD.StatusAnzeige("", False, True)
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.ZurückEnde()
                            Fenster.EinAus(Me, True, True)
                            Exit Sub
                        End If
                End Select
                Select Case Bohrungsdurchmesser
                    Case "ISO15"
                        ' For ISO15 every view leaves BefVw at 0.
                        ProfilDaten = RillenKugellagerEinreihigZeichnen(L2.SelectedRows(0).Cells, Ansichtsnummer, Punkt)
                        Select Case Ansichtsnummer
                            Case "1"
                                BefVw = 0
                            Case "2"
                                BefVw = 0
                            Case "3"
                                BefVw = 0
                            Case "4"
                                BefVw = 0
                            Case "5"
                                BefVw = 0
                        End Select
                    Case "ISO104"
                        ProfilDaten = AxialrillenkugellagerZeichnen(L2.SelectedRows(0).Cells, Ansichtsnummer, Punkt)
                        ' Read right after drawing, so the shift below moves exactly the newly
                        ' drawn elements.
                        Index2 = CAD.LetztesElementIndex
                        Select Case Ansichtsnummer
                            Case "1"
                                BefVw = 270
                            Case "2"
                                BefVw = 0
                            Case "3"
                                BefVw = 270
                            Case "4"
                                BefVw = 270
                            Case "5"
                                BefVw = 0
                                ' View 5 shifts the drawing along the third coordinate by the
                                ' number in cell 3, parsed with Fu.StringInDouble.
                                CAD.MoveDistance(Index1, Index2, Punkt, 0, 0, Fu.StringInDouble(CStr(L2.SelectedRows(0).Cells(3).Value)))
                        End Select
                    Case "ISO335"
                        ProfilDaten = KegelrollenlagerZeichnen(L2.SelectedRows(0).Cells, Ansichtsnummer, Punkt)
                        Index2 = CAD.LetztesElementIndex()
                        Select Case Ansichtsnummer
                            Case "1"
                                BefVw = 180
                            Case "2"
                                BefVw = 0
                            Case "3"
                                BefVw = 0
                            Case "4"
                                BefVw = 180
                            Case "5"
                                BefVw = 180
                            Case "6"
                                BefVw = 0
                                ' View 6 turns the part half a turn (PI radians) about the X axis
                                ' through Punkt, then shifts it by minus the value in cell 3.
                                CAD.Rotate(Index1, Index2, Punkt, "X"c, PI)
                                CAD.MoveDistance(Index1, Index2, Punkt, 0, 0, -Fu.StringInDouble(CStr(L2.SelectedRows(0).Cells(3).Value)))
                        End Select
                    Case "ISO2795J"
                        ' No Index2 is read in this branch because nothing is moved; it is set
                        ' below for every norm.
                        ProfilDaten = BuchseZeichnen(L2.SelectedRows(0).Cells, Ansichtsnummer, Punkt)
                        Select Case Ansichtsnummer
                            Case "1"
                                BefVw = 180
                            Case "2"
                                BefVw = 0
                            Case "3"
                                BefVw = 180
                            Case "4"
                                BefVw = 180
                        End Select
                    Case "ISO2795V"
                        ProfilDaten = BundBuchseZeichnen(L2.SelectedRows(0).Cells, Ansichtsnummer, Punkt)
                        Index2 = CAD.LetztesElementIndex
                        Select Case Ansichtsnummer
                            Case "1"
                                BefVw = 180
                            Case "2"
                                BefVw = 0
                            Case "3"
                                BefVw = 0
                            Case "4"
                                BefVw = 180
                            Case "5"
                                BefVw = 180
                                ' Unlike ISO104 and ISO335, this shift uses cell 4, not cell 3.
                                CAD.MoveDistance(Index1, Index2, Punkt, 0, 0, Fu.StringInDouble(CStr(L2.SelectedRows(0).Cells(4).Value)))
                        End Select
                End Select
            End With

            CAD.StatusAnzeige(Sp.Wälz(0) & "  -  " & Sp.A(74), False, True)

            ' Read again after all drawing and transforms, so the block calls get the final last
            ' index, also for norms whose branch never set Index2.
            Index2 = CAD.LetztesElementIndex()
            ' View "5", or view "6" for ISO335, goes to Einfügen or Tauschen. Every other view,
            ' including ISO335 view 5, uses the 2d variants, and Tauschen gets -1 in place of BefVw.
            If (AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = "5" AndAlso AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen <> "ISO335") OrElse (AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = "6" AndAlso AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "ISO335") Then
                Select Case WieErstellen
                    Case 0
                        Block.Einfügen("", Nothing, Index1, Index2, ProfilDaten.TeileNr, ProfilDaten.Maß, BefVw, 1, False, "", Nothing, Nothing, True)
                    Case 1
                        Block.Einfügen("", Nothing, Index1, Index2, ProfilDaten.TeileNr, ProfilDaten.Maß, BefVw, 1, True, "", Nothing, Nothing, True)
                    Case 2
                        Block.Tauschen(Nothing, Index1, Index2, ProfilDaten.TeileNr, ProfilDaten.Maß, -1, 1, False, "", Nothing)
                End Select
            Else
                Select Case WieErstellen
                    Case 0
                        Block.Einfügen2d("", Nothing, Index1, Index2, ProfilDaten.TeileNr, ProfilDaten.Maß, BefVw, 1, False, "", Nothing, Nothing)
                    Case 1
                        Block.Einfügen2d("", Nothing, Index1, Index2, ProfilDaten.TeileNr, ProfilDaten.Maß, BefVw, 1, True, "", Nothing, Nothing)
                    Case 2
                        ' The 2d swap takes no angle, so BefVw is not used here.
                        Block.Tauschen2d(Nothing, Index1, Index2, ProfilDaten.TeileNr, ProfilDaten.Maß, "", Nothing, Nothing)
                End Select
            End If

            ' Reverse of the saves at the start: parameters, then the coordinate system, then the
            ' end mark, then the form is shown again.
            CAD.StatusAnzeige("", False, True)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fenster.EinAus(Me, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Builds the designation text for KurzBez from the selected row and decides which panels and
    ''' buttons are usable for the current norm and view.
    ''' </summary>
    Private Sub AnzeigeAK() 'Anzeige Aufbau Karteikarte
        Dim AnzeigeWahl() As Boolean
        Dim Bez As String
        Dim Bauform As String
        Dim AnsichtsNr As Short

        Bauform = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
        ' The view text becomes a number here, outside any Try.
        AnsichtsNr = CInt(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr)
        Bez = ""

        Select Case Bauform
            Case "ISO15"
                ' Only a first value; AnzeigeWahl(1) sets this panel's visibility again further
                ' down.
                PaneleRiKuWahl.Visible = True
                Text_0.Text = "KZ"
                Try
                    With L2.SelectedRows(0).Cells
                        Bez = .Item(0).Value.ToString.Trim
                        ' A non-empty RiKuAusf value from the registry is added after the
                        ' designation with a dash.
                        If Reg.Lesen(Key, "RiKuAusf").ToString <> "" Then
                            Bez &= "-" & Reg.Lesen(Key, "RiKuAusf")
                        End If
                        ' Only a decimal tail is cut from cell 3, so "12.50" shows as "12.5", "12.00"
                        ' as "12" and "10" stays "10".
                        Bez &= "   " & .Item(1).Value.ToString.Trim & " x " & .Item(2).Value.ToString.Trim & " x " & Fu.NachKommaNullEntfernen(.Item(3).Value)
                    End With
                Catch ex As Exception
                    ' Any exception while reading the row, for example when there is no selected
                    ' row, leaves the designation empty.
                    Bez = ""
                End Try

            Case "ISO104"
                PaneleRiKuWahl.Visible = False
                Text_0.Text = "KZ"
                Try
                    With L2.SelectedRows(0).Cells
                        Bez = .Item(0).Value.ToString.Trim & "   " & .Item(1).Value.ToString.Trim & " x " & .Item(2).Value.ToString.Trim & " x " & Fu.NachKommaNullEntfernen(.Item(3).Value)
                    End With
                Catch ex As Exception
                    Bez = ""
                End Try
            Case "ISO335"
                PaneleRiKuWahl.Visible = False
                Text_0.Text = "KZ"
                Try
                    With L2.SelectedRows(0).Cells
                        Bez = .Item(0).Value.ToString.Trim & "   " & .Item(1).Value.ToString.Trim & " x " & .Item(2).Value.ToString.Trim & " x " & Fu.NachKommaNullEntfernen(.Item(3).Value)
                    End With
                Catch ex As Exception
                    Bez = ""
                End Try
            Case "ISO2795J"
                PaneleRiKuWahl.Visible = False
                Text_0.Text = "d1"
                Try
                    With L2.SelectedRows(0).Cells
                        ' Form J takes cells 0, 1 and 2 and adds a "Form J" prefix.
                        Bez = "Form J" & "   " & .Item(0).Value.ToString.Trim & " x " & .Item(1).Value.ToString.Trim & " x " & Fu.NachKommaNullEntfernen(.Item(2).Value)
                    End With
                Catch ex As Exception
                    Bez = ""
                End Try
            Case "ISO2795V"
                PaneleRiKuWahl.Visible = False
                Text_0.Text = "d1"
                Try
                    With L2.SelectedRows(0).Cells
                        ' Form V takes cells 0, 1 and 3; cell 2 is skipped.
                        Bez = "Form V" & "   " & .Item(0).Value.ToString.Trim & " x " & .Item(1).Value.ToString.Trim & " x " & Fu.NachKommaNullEntfernen(.Item(3).Value)
                    End With
                Catch ex As Exception
                    Bez = ""
                End Try
        End Select

        ' Seven True values stay in place when the norm or view is not listed below, for example
        ' ISO15 view 6, so then everything is enabled.
        AnzeigeWahl = {True, True, True, True, True, True, True}
        ' Select Case True takes the first case whose condition holds, so a level-0 tree node wins
        ' over an empty list.
        Select Case True
            Case L.SelectedNode.Level = 0
                ' ReDim without Preserve gives seven False values, which turns off every panel and
                ' button below.
                ReDim AnzeigeWahl(6)
            Case L2.Rows.Count = 0
                ReDim AnzeigeWahl(6)
                ' With an empty list, TsErw is written as True and the window is adjusted unless
                ' mnuTsErw is already checked.
                If Not mnuTsErw.Checked Then
                    Reg.Schreiben(Key, "TsErw", True)
                    Fenster.Anpassen(Me, Key, 4)
                End If
            Case Else
                Select Case Bauform
                    ' Index order is PanelL1Wahl, PaneleRiKuWahl, mM, vZ, mLS, OK buttons. For
                    ' example, ISO15 view 3 gives True, True, True, False, False, True: vZ and mLS
                    ' are off, so LS is off too.
                    Case "ISO15"

                        Select Case AnsichtsNr
                            Case 1, 2
                                AnzeigeWahl = {True, True, True, True, False, True}
                            Case 3, 4
                                AnzeigeWahl = {True, True, True, False, False, True}
                            Case 5
                                AnzeigeWahl = {True, True, True, False, True, True}
                        End Select
                    Case "ISO104"

                        Select Case AnsichtsNr
                            Case 1, 2
                                AnzeigeWahl = {True, False, True, True, False, True}
                            Case 3, 4
                                AnzeigeWahl = {True, False, True, False, False, True}
                            Case 5
                                AnzeigeWahl = {True, False, True, False, False, True}
                        End Select
                    Case "ISO335"

                        Select Case AnsichtsNr
                            Case 1, 2, 3
                                AnzeigeWahl = {True, False, True, True, False, True}
                            Case 4, 5
                                AnzeigeWahl = {True, False, True, False, False, True}
                            Case 6
                                AnzeigeWahl = {True, False, True, False, True, True}
                        End Select
                    Case "ISO2795J"
                        Select Case AnsichtsNr
                            Case 1, 2
                                AnzeigeWahl = {True, False, True, True, False, True}
                            Case 3, 4
                                AnzeigeWahl = {True, False, True, False, False, True}
                            Case 5
                                AnzeigeWahl = {True, False, True, False, False, True}
                        End Select
                    Case "ISO2795V"
                        Select Case AnsichtsNr
                            Case 1, 2
                                AnzeigeWahl = {True, False, True, True, False, True}
                            Case 3, 4
                                AnzeigeWahl = {True, False, True, False, False, True}
                            Case 5
                                AnzeigeWahl = {True, True, True, False, False, True}
                        End Select
                End Select
        End Select
        ' Only indexes 0 to 5 are read, so the seventh entry of the longer arrays has no effect.
        PanelL1Wahl.Visible = AnzeigeWahl(0)
        PaneleRiKuWahl.Visible = AnzeigeWahl(1)
        mM.Enabled = AnzeigeWahl(2)
        vZ.Enabled = AnzeigeWahl(3)
        mLS.Enabled = AnzeigeWahl(4)
        mnuTsOK0.Enabled = AnzeigeWahl(5)
        mnuTsOK1.Enabled = AnzeigeWahl(5)
        mnuTsOk2.Enabled = AnzeigeWahl(5)

        ' LS follows mLS, but only when mLS is both enabled and checked; a checked mLS that the
        ' table disables still turns LS off.
        If mLS.Enabled And mLS.Checked Then
            LS.Enabled = True
        Else
            LS.Enabled = False
        End If

        ' The same text goes to the box and to its tooltip.
        KurzBez.Text = Bez
        TT.SetToolTip(KurzBez, Bez)

    End Sub

    ''' <summary>
    ''' Makes the search input and the whole-column option usable only while the filter is switched
    ''' on.
    ''' </summary>
    Private Sub FilterAnzeigeAK() 'Anzeige Aufbau Karteikarte
        Dim WerteUebernehmen As Boolean

        If FilterEin.Checked Then
            WerteUebernehmen = True
        Else
            WerteUebernehmen = False
        End If

        SuchEingabe.Enabled = WerteUebernehmen
        NurGanzeSpalte.Enabled = WerteUebernehmen

    End Sub

    'Schnittpunkt zweier Kreisbögen berechnet sich folgedermaßen:
    'Es werden zwei Kreise angenommen, von denen die Mittelpunktkoordinaten 
    'und der Radius bekannt ist.
    'Es lassen sich folgenden Kreisgleichungen aufstellen:
    '(X-MB)^2+(Y-MH)^2=RB^2 (1)
    '(X-MB2)^2+(Y-MH2)^2=RB2^2 (2)
    'Die Differenz lässt sich durch Subtraktion der Kreisgleichung bilden
    'X^2-(2*X*MB)+MB^2+Y^2-(2*Y*MH)+MH^2-RB^2=
    'X^2-(2*X*MB2)+MB2^2+Y^2-(2*Y*MH2)+MH2^2-RB2^2
    'Durch Umstellen der Formel ergibt sich folgendes:
    '0=(2*X*MB2)-(2*X*MB)+(2*Y*MH2)-(2*Y*MH)-MB^2-MH^2+RB^2+MB2^2+MH2^2-RB2^2
    '0=2*X*(MB2-MB)+2*Y*(MH2-MH)-MB^2-MH^2+RB^2+MB2^2+MH2^2-RB2^2
    'Also gelten die Berechnungsvorschriften
    'Faktor1=2*(MB2-MB)                          
    'Faktor2=2*(MH2-MH)                          
    'Konstante=-MB^2-MH^2+RB^2+MB2^2+MH2^2-RB2^2
    '0=X*Faktor1+Y*Faktor2+Konstante
    '(3)
    'Die gleiche Formel (3) gilt für (1) und (2)
    'Man nehme nun (2) und (3) um MB2 heraus zu finden, kann (Y) nur davon abhängen,
    'was letztlich sehr nahe liegt, da es der gesuchte Schnittpunkt der beiden Kreise 
    'ist, formell heißt das 
    '(X-MB2)*Y=0  man kann sich also für (X) den Wert DX beträchtlich rechts von MB2 
    'liegend, annehmen und dann (Y) berechnen, allerdings sind 2 Lösungen möglich, was nun 
    'bedeutet, dass wir (Y1) und (Y2) haben.
    'Nun lässt sich eine Gerade bilden, die durch die soeben berechneten Punkte DY1 und DY2
    'bestimmt ist und bestimmen einen neuen Kreis, denn die Steigung (Funktionswert) S und Achsenabschnitt (Funktionswert) (AB)
    'Es ergeben sich folgende Formeln.
    'M=(DY2-DY1)/(DX2-DX1)   Steigung
    'AB=DY1-DX1*M            Achsenabschnitt
    'Schnittpunktssuche folgt über Anstiegsverhältnis - Funktionswert
    'DSY=DX*M+AB
    'Nun gilt alles, was zuvor dXY abhängige Werte waren, nun nurnoch DXY.
    'Wenn M=(DY2-DY1)/(DX2-DX1) in die (3) eingesetzt wird, ergibt sich dadurch folgendes
    'Die Kreise sind Pythagorasformlierbar, somit ergeben sich folgende Gleichungen für den:
    'gesuchten DX
    'DablockA=(2*MB+2*MH/M+2*AB/M^2)/(1+1/M^2)
    'DA=DablockA/2+Sqr((DablockA/2)^2-(MB^2+(AB/M)^2+(2*MH*AB/M)+(MH^2)-RB^2)/(1+1/M^2))
    'DB=DablockA/2-Sqr((DablockA/2)^2-(MB^2+(AB/M)^2+(2*MH*AB/M)+(MH^2)-RB^2)/(1+1/M^2))

    'Umsetzung der Formel von DY1--Allgemein mit
    Function SchnittPunkt2Kreis(P As Array, IndexKugel As Short, IndexDurchmesser As Short) As KreisDaten
        ' P is read as a two-dimensional array: column 0 is the centre X, column 1 the centre Y,
        ' column 3 the radius, and column 2 is not used. Example: row IndexKugel (0, 0, -, 5) and
        ' row IndexDurchmesser (6, 3, -, √10) give X1 = 5, Y1 = 0 and X2 = 3, Y2 = 4.
        Dim DeltaEinsAufKugel As Double
        Dim DeltaZweiAufKugel As Double
        Dim KugelRadius As Double
        Dim DeltaEinsAufDurchm As Double
        Dim DeltaZweiAufDurchm As Double
        Dim DurchmesserRadius As Double
        Dim FaktorB As Double
        Dim FB As Double
        Dim WurzelWert As Double
        Dim BasisSchritt As Double
        Dim TenorSchritt As Double

        Try
            'siehe oben allgemein
            DeltaEinsAufKugel = P(IndexKugel, 0)
            DeltaZweiAufKugel = P(IndexKugel, 1)
            KugelRadius = P(IndexKugel, 3)

            DeltaEinsAufDurchm = P(IndexDurchmesser, 0)
            DeltaZweiAufDurchm = P(IndexDurchmesser, 1)
            DurchmesserRadius = P(IndexDurchmesser, 3)

            ' Subtracting the two circle equations gives the common line X − TenorSchritt·Y =
            ' BasisSchritt. In the example, (25 − 10 + 36 + 9) / 12 = 5.
            BasisSchritt = (KugelRadius ^ 2 - DurchmesserRadius ^ 2 - DeltaEinsAufKugel ^ 2 + DeltaEinsAufDurchm ^ 2 - _
                         DeltaZweiAufKugel ^ 2 + DeltaZweiAufDurchm ^ 2) / (2 * DeltaEinsAufDurchm - 2 * DeltaEinsAufKugel)
            ' In the example, (0 − 3) / (6 − 0) = −0.5, so the line is Y = −2X + 10. Equal centre
            ' X or equal centre Y values divide by zero and give infinite or NaN values, not an
            ' exception.
            TenorSchritt = (DeltaZweiAufKugel - DeltaZweiAufDurchm) / (DeltaEinsAufDurchm - DeltaEinsAufKugel)
            ' FaktorB, FB and WurzelWert are the coefficients of the quadratic in X that comes
            ' from putting the line into the first circle; in the example they are 5, 40 and 75.
            FaktorB = 1 + 1 / TenorSchritt ^ 2
            FB = 2 * DeltaEinsAufKugel + 2 * _
                 DeltaZweiAufKugel / TenorSchritt + 2 * BasisSchritt / TenorSchritt ^ 2
            WurzelWert = (DeltaEinsAufKugel ^ 2 + BasisSchritt ^ 2 / TenorSchritt ^ 2 + _
                          2 * DeltaZweiAufKugel * BasisSchritt / TenorSchritt + DeltaZweiAufKugel ^ 2 - _
                          KugelRadius ^ 2)

            'siehe Formel
            SchnittPunkt2Kreis.X1 = FB / FaktorB / 2 + Sqrt((FB / FaktorB) ^ 2 / 4 - WurzelWert / FaktorB)
            ' X1 takes the plus root and X2 the minus root: 8/2 ± √(16 − 15) gives 5 and 3.
            ' Circles that do not meet give NaN from Sqrt and still leave Fehler False.
            SchnittPunkt2Kreis.X2 = FB / FaktorB / 2 - Sqrt((FB / FaktorB) ^ 2 / 4 - WurzelWert / FaktorB)
            ' Each Y comes from the common line, so Y1 matches X1 and Y2 matches X2.
            SchnittPunkt2Kreis.Y1 = 1 / TenorSchritt * SchnittPunkt2Kreis.X1 - BasisSchritt / TenorSchritt
            SchnittPunkt2Kreis.Y2 = 1 / TenorSchritt * SchnittPunkt2Kreis.X2 - BasisSchritt / TenorSchritt
            SchnittPunkt2Kreis.Fehler = False
        Catch ex As Exception
            ' Set only when an exception is thrown, for example an index outside P; the
            ' coordinates then keep their default values.
            SchnittPunkt2Kreis.Fehler = True
        End Try

    End Function


    ''' <summary>
    ''' On every mouse movement over the form, Fenster.InVordergrund gets the form and whether it
    ''' currently holds the focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub


End Class
End Namespace
