' Attaches to a running BricsCAD instance through COM or starts one, keeping it in the shared
' BCadObj, and sorts its state into 0 (not running), 1 (running with no document) or 2 (running
' with documents). The licence key is taken from the registry or read from the CAD application,
' then written back to the registry. Start combines this probe with launching, menu creation and
' bringing the window to the front. FunktionStarten maps short command codes to drawing,
' dimensioning and tool routines. The remaining helpers report the active space or compute
' distances and offset ratios from a point array indexed (row, 0 = X / 1 = Y).
Imports System.Security.Permissions

Imports ZendeRo_Win_25.Const_Text_25
Namespace ZendeRo_Win_25
Partial Class CAD

    Shared WithEvents BcadEventsLisp As BricscadApp.AcadApplication

    ''' <summary>
    ''' Gets Programm.LicKey. It starts a temporary CAD instance only when the registry has no key
    ''' and no instance with documents is open.
    ''' </summary>
    Public Shared Sub BricscadStartErmittelnLickey()

        ' Uses the same state codes as ObjektSuchen: 2 means documents are open, 1 means none are
        ' open, 0 means no instance was found.
        Dim BcadGestartet As Short = -1
        Try
            Try
                ' GetObject with a Nothing path attaches to an already running instance. If there
                ' is none, it throws, and the catch turns that into state 0.
                BCadObj = GetObject(Nothing, BcadSchlüsselNamen)
                If BCadObj.Documents.Count > 0 Then
                    BcadGestartet = 2
                Else
                    BcadGestartet = 1
                End If
            Catch ex As Exception
                BcadGestartet = 0
            End Try

            Select Case BcadGestartet
                Case 0
                    ' With nothing running, the registry key is used if present. Otherwise a
                    ' temporary instance is created only to read LICKEY, and it is then closed
                    ' again.
                    If Reg.Lesen("O_EI", "LicKey") = "" Then
                        BCadObj = CreateObject(BcadSchlüsselNamen)
                        Programm.LicKey = ParameterGet("LICKEY")
                        BCadObj.Quit()
                    Else
                        Programm.LicKey = Reg.Lesen("O_EI", "LICKEY")
                    End If
                Case 1
                    If Reg.Lesen("O_EI", "LicKey") = "" Then
                        ' The empty running instance is quit and replaced by a new one that is
                        ' read and then quit. This leaves no CAD instance running afterwards.
                        BCadObj.Quit()
                        BCadObj = CreateObject(BcadSchlüsselNamen)
                        Programm.LicKey = ParameterGet("LICKEY")
                        BCadObj.Quit()
                    Else
                        Programm.LicKey = Reg.Lesen("O_EI", "LICKEY")
                    End If

                Case 2
                    ' With documents open, the key is read from the running instance, and the
                    ' registry value is not consulted.
                    Programm.LicKey = ParameterGet("LICKEY")
                Case -1
                    Meldung.FehlerAnzeige("Fehler bei der Lizenzierung", "I", "", Nothing, 410, 170)
            End Select

            ' Writes the key back on every path that gets here, so a later call can take it from
            ' the registry without starting CAD.
            Reg.Schreiben("O_EI", "LICKEY", Programm.LicKey)
        Catch ex As Exception
            Meldung.FehlerAnzeige("Fehlerhafter Zugriff auf BricsCAD, Excel oder Word", "A", , Nothing, 410, 170)
        End Try
    End Sub
    ''' <summary>
    ''' Brings the CAD window to the front by making it visible and maximising it if it is
    ''' minimised. Errors are ignored, so a closed or broken instance fails silently.
    ''' </summary>
    Public Shared Sub VorderGrund()
        If BCadObj IsNot Nothing Then
            Try
                If Not BCadObj.Visible Then BCadObj.Visible = True
                If BCadObj.WindowState = BricscadDb.AcWindowState.acMin Then BCadObj.WindowState = BricscadDb.AcWindowState.acMax
                ' AppActivate finds the target window by its title, so the current caption is
                ' used.
                AppActivate(BCadObj.Caption)
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns True when a usable instance exists. For example, state 1 with
    ''' PrüfenZeichnungVorhanden True opens the "V_NE" window and returns False, yet the menu check
    ''' and foreground step below still run.
    ''' </summary>
    Public Shared Function Start(InVordergund As Boolean,
Optional PrüfenZeichnungVorhanden As Boolean = True,
     Optional ByVal VonFormObjekt As Form = Nothing) As Boolean
        Start = False
        Try

            Select Case ObjektSuchen()
                Case -1
                    Start = False
                    ' An unlicensed program leaves at once, skipping menu creation and the
                    ' foreground step.
                    Exit Function
                Case 0
                    HinweisBox.Starten(Color.Green, Sp.CAD(1), Sp.A(38),, VonFormObjekt)
                    CAD.Starten()
                    HinweisBox.Close()
                    Start = True
                Case 1
                    If PrüfenZeichnungVorhanden Then
                        Fenster.Starten("V_NE", "BC") : Start = False
                    Else
                        Start = True
                    End If
                Case 2
                    Start = True
            End Select
            ' Runs for states 0, 1 and 2 alike, so the menu group is ensured even when Start ends
            ' up False.
            If Not MenüGruppeVorhanden(False) Then MenüErstellen()
            If InVordergund Then CAD.VorderGrund()
        Catch ex As Exception
            If Expert Then Fu.FehlerMeldung("CAD.Start")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Repeats the instance probe only when the program is licensed, and returns -1 otherwise. As a
    ''' side effect it points BCadObj at the running instance when one is found.
    ''' </summary>
    Public Shared Function ObjektSuchen(Optional ByVal FehlerMeldungAnzeigen As Boolean = True) As Short

        If Programm.Lizenziert Then
            Dim BcadGestartet As Short = -1
            Try

                BCadObj = GetObject(Nothing, BcadSchlüsselNamen)
                If BCadObj.Documents.Count > 0 Then
                    BcadGestartet = 2
                Else
                    BcadGestartet = 1
                End If
            Catch ex As Exception
                BcadGestartet = 0
            End Try

            ObjektSuchen = BcadGestartet
        Else
            If FehlerMeldungAnzeigen Then Meldung.FehlerAnzeige(Sp.Fe(6), "I", "", Nothing, 410, 170)
            ObjektSuchen = -1
        End If
    End Function

    Public Shared Sub Starten(Optional ByVal VonFormObjekt As Form = Nothing)
        Try
            HinweisBox.Starten(Color.Green, Sp.CAD(1), Sp.A(38), , VonFormObjekt)
            ' Clearing the reference first means that if CreateObject throws, the catch below sees
            ' Nothing and does not quit a previously attached instance.
            BCadObj = Nothing
            BCadObj = CreateObject(BcadSchlüsselNamen)
            BCadObj.Visible = True
            HinweisBox.Schliesen()

        Catch ex As Exception
            ' Shows the COM error text and number so that a failed launch can be told apart from
            ' other faults.
            MsgBox(Sp.CAD(5) & vbNewLine & Err.Description & vbNewLine & "ERROR#" & Err.Number.ToString & "#",
                   MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal,
                   Programm.Überschrift & " - " & Sp.Fe(2))
            If BCadObj IsNot Nothing Then BCadObj.Quit()
            BCadObj = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Returns the block collection of the active space, or Nothing on error or for an unknown
    ''' space.
    ''' </summary>
    Public Shared Function Bereich()
        Try
            Select Case BCadObj.ActiveDocument.ActiveSpace
                Case BricscadDb.AcActiveSpace.acModelSpace
                    Bereich = BCadObj.ActiveDocument.ModelSpace
                Case BricscadDb.AcActiveSpace.acPaperSpace
                    ' In paper space, switching MSpace off makes new entities go onto the layout
                    ' itself rather than into a floating viewport.
                    BCadObj.ActiveDocument.MSpace = False
                    Bereich = BCadObj.ActiveDocument.PaperSpace
                Case Else
                    Bereich = Nothing
            End Select
        Catch ex As Exception
            If Expert Then Fu.FehlerMeldung("CAD.Bereich")
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Warns the user and returns True when the drawing is in paper space. There is no error
    ''' handling, so a missing document raises to the caller.
    ''' </summary>
    Public Shared Function ImPapierbereich() As Boolean

        ImPapierbereich = False

        Select Case BCadObj.ActiveDocument.ActiveSpace
            Case BricscadDb.AcActiveSpace.acModelSpace
                ImPapierbereich = False
            Case BricscadDb.AcActiveSpace.acPaperSpace
                MsgBox(Sp.CAD(3), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, Programm.Überschrift)
                ImPapierbereich = True
        End Select
    End Function

    ''' <summary>
    ''' Mirror of ImPapierbereich for model space, where the message can be suppressed through
    ''' Anzeige.
    ''' </summary>
    Public Shared Function ImModellbereich(Optional Anzeige As Boolean = True) As Boolean
        ImModellbereich = False
        Select Case BCadObj.ActiveDocument.ActiveSpace
            Case BricscadDb.AcActiveSpace.acPaperSpace
                ImModellbereich = False
            Case BricscadDb.AcActiveSpace.acModelSpace
                If Anzeige Then Meldung.FehlerAnzeige(Sp.CAD(4), "I", "BC",, 410, 170)
                ImModellbereich = True
        End Select
    End Function

    Public Shared Sub FunktionStarten(ByVal vonObj As Object,
                                       ByVal BefehlKurzNamen As String,
                                         Optional ByVal Parameter As String = "",
                                            Optional ByVal KeyVonStarten As String = "")

        ' In this single-line form, Else belongs to the inner If. A Nothing vonObj is therefore
        ' left untouched, while a pinned form (mnuTsFix checked) is only disabled instead of being
        ' switched off through Fenster.EinAus.
        If vonObj IsNot Nothing Then If vonObj.mnuTsFix.checked Then vonObj.enabled = False Else Fenster.EinAus(vonObj, False)
        Try

        Select Case BefehlKurzNamen

            Case "F_LS"
                ' Runs only if Start finds a drawing, and passes Parameter converted to an
                ' integer.
                If Start(False, True) Then Layer.NummerSeiteErstellenSetzen(Int(Parameter), "NZ", False, True, True)
            Case "T_BR" : Tool.Bereinig()
            Case "T_K3" : Tool.Kappen_3P()
            Case "T_KF" : Tool.Kappen_FL()
            Case "B_LI" : Bem.Linear()
            Case "B_GE" : Bem.Ausgerichtet()
            Case "B_RA" : Bem.Radius()
            Case "B_DU" : Bem.Durchmesser()
            Case "B_WI" : Bem.Winkel()
            Case "B_WP" : Bem.WinkelP()
            Case "B_BO" : Bem.Bogen()
            Case "B_BA" : Bem.Basis()
            Case "B_WE" : Bem.Weiter()
            Case "B_HS" : Bem.HalbSchnittBemaßung()
            Case "B_UM" : Bem.UmrandenEinAus()
            Case "B_L3" : Bem.Linear3D()
            Case "B_R3" : Bem.Radius3D()
            Case "B_D3" : Bem.Durchmesser3D()
            Case "B_W3" : Bem.Winkel3D()
            Case "B_BR" : Bem.Bruch()
            Case "B_BE" : Bem.BruchEntfernen()
            Case "B_SO" : Bem.Sort()
            Case "B_BS" : Bem.BemaßungsStilWiederherstellen()
            ' Each Z_ code splits into a two-letter shape code and a trailing number that
            ' Zei.Start receives. For example, "Z_RE5" becomes ("RE", 5).
            Case "Z_LI1" : Zei.Start("LI", 1)
            Case "Z_LI2" : Zei.Start("LI", 2)
            Case "Z_LI3" : Zei.Start("LI", 3)
            Case "Z_LI5" : Zei.Start("LI", 5)
            Case "Z_LI7" : Zei.Start("LI", 7)
            Case "Z_CI1" : Zei.Start("CI", 1)
            Case "Z_CI2" : Zei.Start("CI", 2)
            Case "Z_CI3" : Zei.Start("CI", 3)
            Case "Z_CI5" : Zei.Start("CI", 5)
            Case "Z_CI7" : Zei.Start("CI", 7)
            Case "Z_RE1" : Zei.Start("RE", 1)
            Case "Z_RE2" : Zei.Start("RE", 2)
            Case "Z_RE3" : Zei.Start("RE", 3)
            Case "Z_RE5" : Zei.Start("RE", 5)
            Case "Z_RE7" : Zei.Start("RE", 7)
            Case "Z_P31" : Zei.Start("P3", 1)
            Case "Z_P32" : Zei.Start("P3", 2)
            Case "Z_P33" : Zei.Start("P3", 3)
            Case "Z_P35" : Zei.Start("P3", 5)
            Case "Z_P37" : Zei.Start("P3", 7)
            Case "Z_BO1" : Zei.Start("BO", 1)
            Case "Z_BO2" : Zei.Start("BO", 2)
            Case "Z_BO3" : Zei.Start("BO", 3)
            Case "Z_BO5" : Zei.Start("BO", 5)
            Case "Z_BO7" : Zei.Start("BO", 7)
            Case Else
                ' Any code not listed here is treated as a window name and opened together with
                ' KeyVonStarten.
                Fenster.Starten(BefehlKurzNamen, KeyVonStarten)
        End Select
        Finally
        ' Because it sits in Finally, the form is re-enabled through the same branch as above even
        ' when the command throws.
        If vonObj IsNot Nothing Then If vonObj.mnuTsFix.checked Then vonObj.enabled = True Else Fenster.EinAus(vonObj, True)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the planar length between rows aP and eP. For example, rows (0,0) and (3,4) give
    ''' Sqrt(9 + 16) = 5. An index error returns 0.
    ''' </summary>
    Public Shared Function Distance(ByVal P As Array,
                                      ByVal aP As Double, ByVal eP As Double) As Double
        Try
            Dim L1 As Double = P(eP, 0) - P(aP, 0)
            Dim L2 As Double = P(eP, 1) - P(aP, 1)
            Distance = Math.Abs(Math.Sqrt(L1 ^ 2 + L2 ^ 2))
        Catch ex As Exception
            Distance = 0
            If Expert Then Fu.FehlerMeldung("CAD.Distance")
        End Try
    End Function
    Public Shared Function AbstandInAusbuchtung(ByVal P As Array, ByVal aPindex As Double, ByVal ePindex As Double, ByVal Abstand As Double) As Double
        Try
            ' Tan(Atan(x)) returns x, so the result is Abstand divided by half the chord. For
            ' example, Abstand 1 over a chord of 4 gives 0.5. A zero chord does not throw; it
            ' yields a very large value.
            AbstandInAusbuchtung = Math.Tan(Math.Atan(Abstand / (Distance(P, aPindex, ePindex) / 2)))
        Catch ex As Exception
            AbstandInAusbuchtung = 0
        End Try
    End Function
    ''' <summary>
    ''' Measures how far point PunktIndex lies from the midpoint of the chord aPindex–ePindex,
    ''' relative to half the chord length.
    ''' </summary>
    Public Shared Function PunktInAusbuchtung(ByVal P As Array,
                ByVal aPindex As Short, ByVal ePindex As Short, ByVal PunktIndex As Short) As Double
        Try
            Dim Abstand As Double = Distance(P, aPindex, ePindex)
            ' a − (a − e)/2 is the midpoint coordinate. For example, endpoints (0,0) and (4,0)
            ' with point (2,1) give an offset of 1 over half-chord 2, so the result is 0.5.
            Dim L1 As Double = P(PunktIndex, 0) - (P(aPindex, 0) - ((P(aPindex, 0) - P(ePindex, 0)) / 2))
            Dim L2 As Double = P(PunktIndex, 1) - (P(aPindex, 1) - ((P(aPindex, 1) - P(ePindex, 1)) / 2))
            Dim versatz As Double = Math.Abs(Math.Sqrt(L1 ^ 2 + L2 ^ 2))
            PunktInAusbuchtung = Math.Tan(Math.Atan(versatz / (Abstand / 2)))
        Catch ex As Exception
            PunktInAusbuchtung = 0
            If Expert Then Fu.FehlerMeldung("CAD.PunktInAusbuchtung")
        End Try
    End Function

End Class
End Namespace
