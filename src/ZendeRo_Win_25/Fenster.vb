' Manages the application's windows: it maps short keys to form instances, opens or re-shows a
' window and closes the others, and on closing reopens the window it was started from. The chain
' of callers is kept in each form's Tag as keys joined by "|". Starten writes that chain and
' WennMöglichSchließen reads it back. Anpassen lays a form out from per-key values read with
' Reg.Lesen, while Schieben and GrößeSichern write position and size back as the user moves or
' resizes it. The late-bound aktuall flag is cleared around code-driven changes so these handlers
' skip them, and pinned windows are tracked in the FixListe value and spared when others close.
Namespace ZendeRo_Win_25
Public Class Fenster
    ''' <summary>
    ''' Starten eines Elementes (Wenn noch nicht offen)
    ''' </summary>
    ''' <param name="KeyStart">Key (NICHT auch BC !!!) des zu startenden Objektes</param>
    ''' <param name="KeyVon">Key (auch BC oder Leer) des Objektes von dem aus gestartet wird</param>
    ''' <remarks>Aufrufender rust ist mit Key "BC" (oder Leer) und wird daher nicht im Tag vermerkt.</remarks>
    Public Shared Sub Starten(KeyStart As String, KeyVon As String)
        Dim Vorgänger As String
        Dim VorgängerObj
        ' ZielObj is Nothing for "", "BC" or any key ObjektSuchen does not list.
        Dim ZielObj As Form = ObjektSuchen(KeyStart)

        ' Vorgänger becomes the starting window's own Tag plus "|", so the new Tag carries the
        ' whole chain. Example: Übersicht has Tag "PmS", and Starten("Z_BO", "UE") gives Bohrungen
        ' the Tag "PmS|UE".
        VorgängerObj = ObjektSuchen(KeyVon)
        If VorgängerObj IsNot Nothing Then
            Vorgänger = VorgängerObj.tag & "|"
        Else
            Vorgänger = ""
        End If

        ' An already open target is only restored, brought forward and flashed; its Tag and the
        ' other windows are left as they are.
        If True = IstOffen(ZielObj) Then
            ZielObj.Visible = True

            If ZielObj.WindowState = FormWindowState.Minimized Then
                ZielObj.WindowState = FormWindowState.Normal
                Fu.Anhalten(0.1)
            End If

            ' After activation the background alternates between red and the grey 240,240,240
            ' twice, ending on the grey, so the user sees which window was already open.
            ZielObj.Activate()

            '#####################################################
            ZielObj.BackColor = Color.Red
            Fu.Anhalten(0.1)
            ZielObj.BackColor = Color.FromArgb(240, 240, 240)
            Fu.Anhalten(0.1)
            ZielObj.BackColor = Color.Red
            Fu.Anhalten(0.2)
            ZielObj.BackColor = Color.FromArgb(240, 240, 240)
            '#####################################################

        Else
            ' A window that is not yet open is shown through EinAus, which also applies the
            ' TopMost setting.
            EinAus(ZielObj, True)
            ' With KeyVon "BC" the Tag is not touched, so the form keeps whatever chain it already
            ' had. With KeyVon "" the Tag becomes "", so closing it later reopens nothing.
            If KeyVon <> "BC" Then
                ' Trim removes the leading "|" left when the starting window's Tag is empty:
                ' PmStart with Tag "" gives "|PmS", which is stored as "PmS".
                ZielObj.Tag = (Vorgänger & KeyVon).Trim("|")
            End If
            ' Closing the others comes after the Tag is set, and the new window itself is passed
            ' as the exception so it stays open.
            AlleSchließenAußer_UE_Fix(ZielObj)
        End If
    End Sub
    ''' <summary>
    ''' Prüfen ob Fenster in Form-Sammlung = Offen
    ''' </summary>
    ''' <remarks>Ausgeblendete Fenster werden NICHT erkannt.</remarks>
    Public Shared Function IstOffen(Fenster As Form) As Boolean
        ' Comparison is by Name against every entry of Application.OpenForms. An exception for one
        ' entry moves on to the next, including the one raised when Fenster is Nothing, so a
        ' Nothing argument yields False.
        Dim ZählerL As Int16
        With Application.OpenForms
            For ZählerL = 0 To .Count - 1
                Try
                    If Fenster.Name = .Item(ZählerL).Name Then
                        Return True
                    End If
                Catch
                    Continue For
                End Try
            Next
        End With
        Return False
    End Function
    ''' <summary>
    ''' Schließen aller Fenster in Form-Sammlung - mit Ausnahme des übergebenen - und fixierter Fenster.
    ''' </summary>
    Public Shared Sub AlleSchließenAußer_UE_Fix(DieseFensterAuchNichSchließen As Form)
        ' Counting down from the last index keeps the loop valid while Dispose removes entries
        ' from OpenForms.
        Dim ZählerL As Int16
        Dim FensterObj As Object
        Dim AusnahmeObj As Object

        With Application.OpenForms
            For ZählerL = .Count - 1 To 0 Step -1
                AusnahmeObj = DieseFensterAuchNichSchließen
                FensterObj = .Item(ZählerL)
                ' Three kinds of windows are kept: the one whose late-bound Key equals the
                ' exception's Key, any whose mnuTsFix item is checked (pinned), and the form named
                ' PmStart.
                If True = (AusnahmeObj.Key = FensterObj.Key) Then
                    'continue
                ElseIf True = FensterObj.mnuTsFix.checked Then
                    'continue
                ElseIf True = (FensterObj.name = "PmStart") Then
                    'continue
                Else
                    ' The form is hidden first, then aktuall is cleared, and only then is it
                    ' disposed.
                    .Item(ZählerL).Visible = False
                    ' As in WennMöglichSchließen: no handler runs while Mono disposes the lists.
                    Try : FensterObj.aktuall = False : Catch ex As Exception : End Try
                    .Item(ZählerL).Dispose()
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Bei Schließen mit X Form-Sammlung prüfen ob noch andere Formulare offen sind, und entsprechend mit Exit beenden oder (für UE fixiert) Starten mit ergänztem aufrufenden Fenster.
    ''' </summary>
    Public Shared Sub WennMöglichSchließen(FormObjekt As Form)
        Dim PosCursorL As Int16
        Dim VonFormS As String
        Dim ZuStartendeSubS As String

        ' A Nothing argument goes straight to the exit check below.
        If Not FormObjekt Is Nothing Then
            ' Under Mono, disposing a closed window still raises its lists' selection events; with
            ' aktuall cleared their handlers leave at once instead of reading emptied lists.
            Try : CObj(FormObjekt).aktuall = False : Catch ex As Exception : End Try
            ' An empty Tag means no caller was recorded, so nothing is reopened.
            If FormObjekt.Tag <> "" Then
                ' The last "|" splits the Tag: the part after it is the window to reopen, and the
                ' part before it is passed on as that window's caller. Example: Tag "PmS|UE" gives
                ' InStrRev 4, VonFormS "PmS" and ZuStartendeSubS "UE", so Starten("UE", "PmS")
                ' runs. Tag "UE" gives 0, VonFormS "" and "UE".
                PosCursorL = InStrRev(FormObjekt.Tag, "|")
                If Not PosCursorL = 0 Then
                    VonFormS = FormObjekt.Tag.ToString.Substring(0, PosCursorL - 1)
                Else
                    VonFormS = ""
                End If
                ZuStartendeSubS = FormObjekt.Tag.ToString.Substring(PosCursorL)
                ' When the reopened window was not open, Starten gives it a Tag ending in
                ' VonFormS, so each close steps back one window along the chain.
                Fenster.Starten(ZuStartendeSubS, VonFormS)
            End If
        End If

        With Application.OpenForms
            ' The application ends when OpenForms is empty or holds only the form named PmStart;
            ' with any other forms left it keeps running.
            Select Case .Count
                Case 0
                    Application.Exit()
                Case 1
                    If .Item(0).Name = "PmStart" Then
                        Application.Exit()
                    End If
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Form Objekt bei übergabe des Keys ermitteln.
    ''' </summary>
    ''' <param name="Name">Key des Fensters.</param>
    ''' <returns></returns>
    Public Shared Function ObjektSuchen(Name As String) As Form
        ' Each key returns the VB default instance of a form class. The keys "" and "BC", and any
        ' key not listed, return Nothing, which Starten relies on for callers without a window.
        Select Case Name
            Case ""
                Return Nothing
            Case "BC"
                Return Nothing
            Case "PmS"
                Return PmStart
            Case "UE"
                Return Übersicht
            Case "Z_BO"
                Return Bohrungen
            Case "Z_GE"
                Return Gewinde
            Case "Z_NU"
                Return Nut
            Case "Z_SE"
                Return Senkungen
            Case "Z_EI"
                Return Einstiche
            Case "Z_MI"
                Return Linien
            Case "Z_SR"
                Return Schraffur
            Case "Z_RA"
                Return Radius
            Case "Z_FA"
                Return Fase
            Case "3_BO"
                Return Bohrung3D
            Case "3_GE"
                Return Gewinde3D
            Case "3_GZ"
                Return GewindeZapfen3D
            Case "3_NT"
                Return NutenTaschen3D
            Case "3_SE"
                Return Senkung3D
            Case "3_EI"
                Return Einstich3D
            Case "3_TE"
                Return Text3D
            Case "3_FS"
                Return Freistich3D
            Case "3_RA"
                Return Rändel3D
            Case "3_ZB"
                Return Zentrierbohrung3D
            Case "3_BB"
                Return Bohrbild3D
            Case "3_GC"
                Return GewindeEcht3D
            Case "S_OF"
                Return OFZ
            Case "S_TE"
                Return Bearbeitungstext
            Case "S_FL"
                Return FLT
            Case "S_SC"
                Return Schweisszeichen
            Case "S_KS"
                Return Kantensymbol
            Case "S_FS"
                Return Freistich
            Case "S_RA"
                Return Rändeln
            Case "S_ZB"
                Return Zentrierbohrung
            Case "B_TB"
                Return BemTxtBearbeitung
            Case "B_TO"
                Return Toleranzen
            Case "B_TL"
                Return ToleranzListe
            Case "M_SC"
                Return Scheiben
            Case "M_MU"
                Return Muttern
            Case "M_SSI"
                Return Sicherungen
            Case "M_SI"
                Return ZylinderUndFlachkopfschrauben
            Case "M_SA"
                Return Sechskantschrauben
            Case "M_SS"
                Return Senkschrauben
            Case "M_GS"
                Return Gewindestift
            Case "M_SR"
                Return Sicherungsringe
            Case "M_FE"
                Return Federn
            Case "M_PR"
                Return Profile
            Case "M_PG"
                Return Profil_Gehrung
            Case "M_KU"
                Return Wälzlager
            Case "M_BZ"
                Return Bolzen
            Case "M_ZA"
                Return Zahnrad
            Case "M_ZA_ZRA"
                Return ZahnradAnimation
            Case "V_NE"
                Return Neu
            Case "V_RA"
                Return Rahmen
            Case "V_AN"
                Return Ansicht
            Case "V_OE"
                Return ProjektVerwaltung
            Case "V_DE"
                Return DwgDatenEditor
            Case "V_PO"
                Return Pos
            Case "V_ST"
                Return Stk
            Case "P_BS"
                Return BuS
            Case "P_TE"
                Return TaEm
            Case "P_ER"
                Return ElementeReduzieren
            Case "P_SV"
                Return Stapelverarbeitung
            Case "P_CN"
                Return CncP
            Case "P_AL"
                Return AttListe
            Case "P_DE"
                Return Design
            Case "P_BK"
                Return BKS
            Case "O_LA"
                Return LV
            Case "O_LS"
                Return LSV
            Case "O_EI"
                Return Einstellungen
            Case "O_MA"
                Return Massstab
            Case "O_RE"
                Return Referenzliste
            Case "O_PE"
                Return PosEigenschaften
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Anpassung der Formular größe, Position und Formatierung an Menüzustand usw.
    ''' </summary>
    ''' <param name="obj"></param>
    ''' <param name="Key"></param>
    ''' <param name="FensterArt"></param>
    ''' <remarks></remarks>
    Public Shared Sub Anpassen(obj As Object, Key As String, FensterArt As Integer)
        ' aktuall is saved and cleared so that Schieben and GrößeSichern do not store the
        ' intermediate position and size set below, because both skip their work while it is
        ' False.
        Dim Aktuall As Boolean = obj.aktuall
        obj.aktuall = False

        Dim LfT As Int16
        Dim ObT As Int16
        Dim Wmin As Int16
        Dim Hmin As Int16
        Dim V As Int16 = 8 ' Versatz
        ' Kopf selects the expanded layout (TsErw) and Fix a pinned window (TsFix). FensterPos
        ' picks one of the placements 0 to 10 handled below.
        Dim Kopf As Boolean = Reg.Lesen(Key, "TsErw")
        Dim Fix As Boolean = Reg.Lesen(Key, "TsFix")
        Dim FensterPos As Int16 = Reg.Lesen("O_EI", "FensterPos")
        Dim Anz As Int16
        Dim ZMons As Int16
        Dim ScreenL() As Screen
        Dim ScB() As Int16
        Dim ScH() As Int16
        Dim ScGesB As Int16 = 0
        Dim ScGesH As Int16 = 0

        'Grenze des Verstellens - Maximale gesamte Bildschirm Größe.
        ScreenL = Screen.AllScreens
        ZMons = ScreenL.Length - 1
        ReDim ScB(ZMons)
        ReDim ScH(ZMons)
        For Anz = 0 To ZMons
            ScB(Anz) = ScreenL(Anz).WorkingArea.Width
            ScH(Anz) = ScreenL(Anz).WorkingArea.Height
            ScGesB += ScB(Anz)
            ScGesH += ScH(Anz)
        Next

        'Wenn nur ein Monitor vorhanden ist. Position nur nach oben links verschoben erlauben.
        If ZMons = 0 And FensterPos > 5 Then
            Reg.Schreiben("O_EI", "FensterPos", 0)
            FensterPos = 0
        End If

        ' Collapsed windows hide SC1's second panel and use the Wmin/Hmin size; expanded ones show
        ' it and use Wmax/Hmax.
        If Kopf = False Then
            Try
                obj.mnuTsErw.Image = My.Resources.mnuTsErw1
            Catch ex As Exception
            End Try
            obj.SC1.Panel2Collapsed = True
            Wmin = Reg.Lesen(Key, "Wmin")
            Hmin = Reg.Lesen(Key, "Hmin")
        ElseIf Kopf = True Then
            ' If any step of the expanded setup fails, for example on a form without mnuTsErw or
            ' SC1, the collapsed panel and size are used instead.
            Try
                obj.mnuTsErw.Image = My.Resources.mnuTsErw0
                obj.SC1.Panel2Collapsed = False
                Wmin = Reg.Lesen(Key, "Wmax")
                Hmin = Reg.Lesen(Key, "Hmax")
            Catch ex As Exception
                obj.SC1.Panel2Collapsed = True
                Wmin = Reg.Lesen(Key, "Wmin")
                Hmin = Reg.Lesen(Key, "Hmin")
            End Try
        End If

        If Fix = False Then
            ' Placement 0 reuses the stored Left and Top. Placements 1 to 5 are the corners and
            ' centre of monitor 0, and 6 to 10 the same on monitor 1, placed right of monitor 0.
            ' The offset V pushes the border past the screen edge. Example on a 1920 x 1040 area
            ' with a 400 x 300 window: case 2 gives Left 1920 - 400 + 8 = 1528, and case 3 gives
            ' Left 760, Top 370.
            Select Case FensterPos
                Case 0
                    LfT = Reg.Lesen(Key, "L")
                    ObT = Reg.Lesen(Key, "T")
                Case 1
                    LfT = -V
                    ObT = 0
                Case 2
                    LfT = ScB(0) - Wmin + V
                    ObT = 0
                Case 3
                    LfT = ScB(0) / 2 - Wmin / 2
                    ObT = ScH(0) / 2 - Hmin / 2
                Case 4
                    LfT = -V
                    ObT = ScH(0) - Hmin + V
                Case 5
                    LfT = ScB(0) - Wmin + V
                    ObT = ScH(0) - Hmin + V
                Case 6
                    LfT = ScB(0) - V
                    ObT = 0
                Case 7
                    LfT = ScB(0) + ScB(1) - Wmin + V
                    ObT = 0
                Case 8
                    LfT = ScB(0) + ScB(1) / 2 - Wmin / 2
                    ObT = ScH(1) / 2 - Hmin / 2
                Case 9
                    LfT = ScB(0) - V
                    ObT = ScH(1) - Hmin + V
                Case 10
                    LfT = ScB(0) + ScB(1) - Wmin + V
                    ObT = ScH(1) - Hmin + V
            End Select
            ' The computed Left and Top are written back, so a chosen placement becomes the stored
            ' position that placement 0 uses later. The key is also removed from the pinned list.
            obj.mnuTsFix.Image = My.Resources.mnuTsFix0
            obj.FormBorderStyle = FensterArt
            Reg.Schreiben(Key, "L", LfT)
            Reg.Schreiben(Key, "T", ObT)
            FixInListe(obj, False)
        ElseIf Fix = True Then
            ' A pinned window has no border (set below). It is moved right by V, made 2*V narrower
            ' and V lower, then clamped so it stays inside monitor 0, or inside monitor 1 when
            ' Left lies beyond monitor 0 and a second monitor exists.
            LfT = Reg.Lesen(Key, "L") + V
            ObT = Reg.Lesen(Key, "T")
            Wmin -= V + V
            Hmin -= V
            ' Example: one monitor 1920 wide, stored Left 1700 and width 400. Left becomes 1708
            ' and the width 384, and since 1708 + 384 exceeds 1920, Left is pulled back to 1536.
            If LfT < ScB(0) Or ZMons = 0 Then
                If ObT + Hmin > ScH(0) Then
                    ObT = ScH(0) - Hmin
                End If
                If LfT + Wmin > ScB(0) Then
                    LfT = ScB(0) - Wmin
                End If
            Else
                If ObT + Hmin > ScH(1) Then
                    ObT = ScH(1) - Hmin
                End If
                If LfT + Wmin > ScB(0) + ScB(1) Then
                    LfT = ScB(0) + ScB(1) - Wmin
                End If
            End If
            obj.mnuTsFix.Image = My.Resources.mnuTsFix1
            obj.FormBorderStyle = FormBorderStyle.None
            ' The key is added to the pinned list that FixÖffnen checks.
            FixInListe(obj, True)
        End If

        ' A position more than 20 pixels left of zero, above zero, or beyond the summed widths or
        ' heights of all monitors falls back to 20, 20.
        If LfT < -20 Or ObT < 0 Or LfT > ScGesB Or ObT > ScGesH Then
            LfT = 20
            ObT = 20
        End If

        obj.Left = LfT
        obj.Top = ObT
        obj.Width = Wmin
        obj.Height = Hmin

        Try
            ' SC1's splitter takes the stored Wmin, which is the collapsed window width. A form
            ' lacking one of these splitters stops at that one; the splitters set before it keep
            ' their new values.
            obj.SC1.SplitterDistance = Reg.Lesen(Key, "Wmin")
            obj.SC2.SplitterDistance = Reg.Lesen(Key, "SC2")
            obj.sc3.SplitterDistance = Reg.Lesen(Key, "SC3")
            obj.sc4.SplitterDistance = Reg.Lesen(Key, "SC4")
            obj.sc5.SplitterDistance = Reg.Lesen(Key, "SC5")
        Catch ex As Exception
        End Try

        ' Showing comes last, after size and position are set.
        EinAus(obj, True)

        ' Under Mono the Visible = True of EinAus raises Shown at once, inside Load; a form whose
        ' Shown has already set aktuall keeps it.
        obj.aktuall = Aktuall Or obj.aktuall
    End Sub
    ''' <summary>
    ''' Form zur Fix Liste hinzufügen bzw. aus Liste entfernen.
    ''' </summary>
    ''' <param name="obj">Objekt des Fensters.</param>
    ''' <param name="Speichern">Ja=speichern / Nein=löschen</param>
    Public Shared Sub FixInListe(obj As Object, Speichern As Boolean)
        ' Each pinned key is stored wrapped in "|", e.g. "|UE||Z_BO|", so InStr matches whole keys
        ' only. Adding skips a key already present, and removing Z_BO from that list leaves
        ' "|UE|".
        Dim L As String = Reg.Lesen("O_EI", "FixListe")
        Dim F As String = "|" & obj.Key & "|"
        Select Case Speichern
            Case True
                If InStr(L, F) = 0 Then
                    L = L & F
                    Reg.Schreiben("O_EI", "FixListe", L)
                End If
            Case False
                If Not InStr(L, F) = 0 Then
                    L = L.Replace(F, "")
                    Reg.Schreiben("O_EI", "FixListe", L)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Fixierte Formulare öffnen.
    ''' </summary>
    Public Shared Sub FixÖffnen()
        ' A non-empty pinned list opens FensterLayoutStart modally. Otherwise the window with key
        ' UE is started with an empty caller, which leaves its Tag empty if it was not open.
        If "" <> Reg.Lesen("O_EI", "FixListe") Then
            FensterLayoutStart.ShowDialog()
        Else
            Starten("UE", "")
        End If
    End Sub
    ''' <summary>
    ''' Ausgeblendete Fenster nur wiedereinblenden,
    ''' wenn Einblenden über Menü, nicht über Rechtsklick.
    ''' </summary>
    Public Shared Sub EinAus(obj As Object, Optional ein As Boolean = False, Optional BeiBefehlAusführenGesperrt As Boolean = False)
        Try
            ' When BeiBefehlAusführenGesperrt is set, a pinned window is enabled or disabled
            ' instead of shown or hidden, so it stays on screen. In every other case its
            ' visibility is switched.
            If BeiBefehlAusführenGesperrt And obj.mnuTsFix.checked Then
                If ein Then
                    obj.enabled = True
                    ' AppActivate finds the window by its title text.
                    AppActivate(obj.text)
                Else
                    obj.enabled = False
                End If
            Else
                If ein Then
                    obj.Visible = True
                    AppActivate(obj.text)
                Else
                    obj.Visible = False
                End If
            End If
            ' TopMost follows the FensterIO setting on each call. Any exception above, such as
            ' from a form without mnuTsFix or from AppActivate, silently skips this step.
            obj.TopMost = Reg.Lesen("O_EI", "FensterIO")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Vorgabe für Fenster setzen und Einträge aktivieren oder deaktivieren
    ''' </summary>
    ''' <param name="Nr">Vorgabe Nr = 1 oder 2 (0=Jede Beliebige Position)</param>
    ''' <remarks></remarks>
    Public Shared Sub Vorgabe(Nr As Int16)
        ' Presets 1 and 2 write the placement, TopMost and magnet settings and lock the related
        ' controls on Einstellungen; 0 only unlocks them. Preset 1 centres windows on monitor 0
        ' (placement 3) with TopMost on and the magnet off. Preset 2 centres them on monitor 1
        ' (placement 8) with TopMost off and the magnet on.
        Dim Pkt As String = "O_EI"
        Dim Status As Boolean
        With Einstellungen
            Select Case Nr
                Case 1
                    Reg.Schreiben(Pkt, "FensterPos", 3)
                    Status = False
                    Reg.Schreiben(Pkt, "FensterIO", True)
                    Reg.Schreiben(Pkt, "FensterMagnet", False)
                    .FensterIO.Enabled = Status
                    .FensterMagnet.Enabled = Status
                Case 2
                    Reg.Schreiben(Pkt, "FensterPos", 8)
                    Status = False
                    Reg.Schreiben(Pkt, "FensterIO", False)
                    Reg.Schreiben(Pkt, "FensterMagnet", True)
                    .FensterIO.Enabled = Status
                    .FensterMagnet.Enabled = Status
                Case 0
                    Status = True
                    .FensterIO.Enabled = Status
                    .FensterMagnet.Enabled = Status
            End Select
            ' Status is still False for any Nr other than 0, 1 or 2. The placement options are
            ' then disabled, while FensterIO and FensterMagnet keep their enabled state.
            .FensterP_0.Enabled = Status
            .FensterP_1.Enabled = Status
            .FensterP_2.Enabled = Status
            .FensterP_3.Enabled = Status
            .FensterP_4.Enabled = Status
            .FensterP_5.Enabled = Status
            .FensterP_6.Enabled = Status
            .FensterP_7.Enabled = Status
            .FensterP_8.Enabled = Status
            .FensterP_9.Enabled = Status
            .FensterP_10.Enabled = Status
            .MonitorAnzeigeAk()
            ' The check boxes are refreshed from the stored values last, so they show what presets
            ' 1 and 2 just wrote.
            .FensterIO.Checked = Reg.Lesen(Pkt, "FensterIO")
            .FensterMagnet.Checked = Reg.Lesen(Pkt, "FensterMagnet")
        End With
    End Sub
    ''' <summary>
    ''' Fensterposition bei Bewegung an Soll-Position anpassen.
    ''' </summary>
    ''' <param name="FO">Form Objekt.</param>
    Public Shared Sub Schieben(FO)
        Try
            Dim XPunkt As Int16
            Dim LfT As Int16
            Dim ObT As Int16
            Dim uT As Int16
            Dim oT As Int16
            Dim FensterWmin As Int16
            Dim FensterHmin As Int16
            Dim ZMons As Int16
            Dim i As Int16
            Dim ScB() As Int16
            Dim ScH() As Int16
            Dim iScBMinFiktiv As Int16
            Dim A As Int16 ' Abstand zum Gitter
            Dim FO0 As Int16 ' Versatz richtung Ecke bei rechten Monitor
            Dim ScreenL() As Screen

            ' A is how far the window goes past a monitor edge: 8 for unpinned windows, so their
            ' border lies off screen, and 0 for pinned ones, which Anpassen makes borderless.
            Select Case FO.mnuTsfix.checked
                Case True
                    A = 0
                Case False
                    A = 8
            End Select

            ' aktuall is False while code moves the form, so such moves neither snap nor get
            ' stored.
            If FO.aktuall() Then
                If Reg.Lesen("O_EI", "FensterMagnet") Then
                    ' Clearing aktuall here makes any call back into Schieben, raised while Left
                    ' and Top are assigned below, return at the check above.
                    FO.aktuall = False
                    FO0 = 0
                    iScBMinFiktiv = 50

                    ScreenL = Screen.AllScreens
                    ZMons = ScreenL.Length - 1
                    ReDim ScB(ZMons)
                    ReDim ScH(ZMons)
                    For i = 0 To ZMons
                        ScB(i) = ScreenL(i).WorkingArea.Width
                        ScH(i) = ScreenL(i).WorkingArea.Height
                    Next
                    FensterWmin = FO.Width : FensterHmin = FO.Height
                    LfT = FO.Left : uT = LfT + FensterWmin
                    ObT = FO.Top : oT = ObT + FensterHmin
                    XPunkt = 0
                    ' XPunkt is each monitor's left edge, the sum of the widths before it, with
                    ' monitors taken left to right. Each monitor whose right edge is not left of
                    ' the window's Left is checked, and an edge within 50 pixels (iScBMinFiktiv)
                    ' snaps the window to it; a later monitor can overwrite an earlier snap.
                    ' Example: an unpinned window at Left 30 on monitor 0 gets Left 0 + 0 - 8 =
                    ' -8.
                    For i = 0 To ZMons
                        If LfT <= ScB(i) + XPunkt Then
                            If LfT < XPunkt + iScBMinFiktiv And LfT > XPunkt - iScBMinFiktiv Then
                                FO.Left = XPunkt + FO0 - A
                            End If
                            If uT < XPunkt + ScB(i) + iScBMinFiktiv And uT > XPunkt + ScB(i) - iScBMinFiktiv Then
                                FO.Left = XPunkt + ScB(i) - FensterWmin - FO0 + A
                            End If
                            ' The top edge snaps to 0 with no overshoot. The bottom edge snaps to
                            ' the height of the monitor being checked, overshooting by A.
                            If ObT < iScBMinFiktiv And ObT > -iScBMinFiktiv Then FO.Top = FO0
                            If oT < ScH(i) + iScBMinFiktiv And oT > ScH(i) - iScBMinFiktiv Then
                                FO.Top = ScH(i) - FensterHmin + FO0 + A
                            End If
                        End If
                        XPunkt += ScB(i)
                    Next
                    ' The possibly snapped position is stored under the form's key before aktuall
                    ' is set again.
                    Reg.Schreiben(FO.Key, "L", FO.Left)
                    Reg.Schreiben(FO.Key, "T", FO.Top)
                    FO.aktuall = True
                Else
                    ' Without the magnet setting the position is stored unchanged.
                    Reg.Schreiben(FO.Key, "L", FO.Left)
                    Reg.Schreiben(FO.Key, "T", FO.Top)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Verhindert das Verdecken durch andere Fenster und Holt Fenster in den Vordergrund beim Überfahren mit der Maus.
    ''' </summary>
    ''' <param name="FormObjekt">Form Objekt.</param>
    ''' <param name="Focus">Objekt an das der Fokus beim einblenden übergeben werden soll. True=Fenster / False=CAD</param>
    Public Shared Sub InVordergrund(FormObjekt As Form, Optional Focus As Boolean = True)
        Dim CP As Point = Cursor.Position
        Dim Pos(1) As Int16

        ' The inner area leaves out 15 pixels on the left, right and bottom. At the top it leaves
        ' out 15 for a borderless form, or 40 for one with a border to cover the title bar.
        Pos(0) = 15
        If FormObjekt.FormBorderStyle = FormBorderStyle.None Then
            Pos(1) = 15
        Else
            Pos(1) = 40
        End If

        ' With the cursor inside that area, the form is activated and focused only when Focus is
        ' False, and nothing else happens.
        If CP.X > (FormObjekt.Left + Pos(0)) And CP.X < (FormObjekt.Left + FormObjekt.Width - Pos(0)) And CP.Y > (FormObjekt.Top + Pos(1)) And CP.Y < (FormObjekt.Top + FormObjekt.Height - Pos(0)) Then
            If False = Focus Then
                FormObjekt.Activate()
                FormObjekt.Focus()
                FormObjekt.Select()
            End If
            Exit Sub
        End If

        ' With the cursor outside the area, CAD.VorderGrund is called only when Focus is True.
        If True = Focus Then
            CAD.VorderGrund()
        End If
    End Sub
    ''' <summary>
    ''' Fenstergröße speichern und Splitter korrigieren.
    ''' </summary>
    ''' <remarks>Die \aktuall abfrage verhindert nachlaufen bei allen im Code definierterler größenänderung.</remarks>
    Public Shared Sub GrößeSichern(obj As Object, Key As String)
        With obj
            ' While aktuall is cleared, by Anpassen or by this method, size changes are not
            ' stored.
            If .aktuall Then
                .aktuall = False
                Try

                    ' Expanded: the SC1 splitter position is stored as the collapsed width Wmin,
                    ' and the window size as Wmax/Hmax.
                    If .mnuTsErw.Checked Then
                        Reg.Schreiben(Key, "Wmin", .SC1.SplitterDistance)
                        Reg.Schreiben(Key, "Wmax", .Width)
                        Reg.Schreiben(Key, "Hmax", .Height)
                    Else
                        ' Collapsed: the difference Wmax - Wmin, the width the expanded part adds,
                        ' is kept. Example: Wmin 400, Wmax 700 and a new width of 450 store Wmin
                        ' 450, Wmax 750 and Hmin as the height; Hmax is left alone.
                        Dim Ersatz As Int16 = Reg.Lesen(Key, "Wmax") - Reg.Lesen(Key, "Wmin")
                        Reg.Schreiben(Key, "Wmin", .Width)
                        Reg.Schreiben(Key, "Wmax", .Width + Ersatz)
                        Reg.Schreiben(Key, "Hmin", .Height)
                    End If

                Catch ex As Exception
                    ' A form without mnuTsErw or SC1 lands here and is stored as collapsed.
                    Dim Ersatz As Int16 = Reg.Lesen(Key, "Wmax") - Reg.Lesen(Key, "Wmin")
                    Reg.Schreiben(Key, "Wmin", .Width)
                    Reg.Schreiben(Key, "Wmax", .Width + Ersatz)
                    Reg.Schreiben(Key, "Hmin", .Height)
                End Try

                .aktuall = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Alle Fenster nach vorn bringen
    ''' </summary>
    ''' <param name="Ja">False=Zurück/True=Vornbleiben</param>
    ''' <remarks>Wegen Enable=False (text von Fenster wird gelöscht bei disable.</remarks>
    Public Shared Sub AlleInVordergrund(Ja As Boolean)
        Dim ZählerL As Int16
        Dim PmFormen As FormCollection = Application.OpenForms

        ' Only visible forms get TopMost set, and a failure on one form skips just that form.
        For ZählerL = 0 To PmFormen.Count - 1
            Try
                If PmFormen.Item(ZählerL).Visible Then
                    PmFormen.Item(ZählerL).TopMost = Ja
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
End Namespace
