' Provides the dimensioning commands. Most entry points build an AutoLISP definition named PM_BEM
' as a string, filling its prompts from Sp.Bem, and pass it to BemBefehlAusführen. That method
' renames the definition to a command, saves the UCS and parameters, makes sure the PM dimension
' style exists through BemStyle_PM, and runs the command repeatedly until LISP_ENDE or
' LISP_ABBRUCH stops it, then restores the saved state. HalbSchnittBemaßung and UmrandenEinAus
' work directly on the COM object model instead. ToleranzListErstellen fills a grid with tolerance
' deviations, and MaßstabslisteFürPapierbereichErstellen rebuilds the drawing's scale list.
Namespace ZendeRo_Win_25


''' <summary>
''' Every member is Shared, so the class holds no instance state and is used only as a set of entry
''' points.
''' </summary>
Public Class Bem

#Region "BEM"
    ''' <summary>
    ''' The LISP loop asks for two extension-line origins and runs _dimlinear with them, leaving the
    ''' dimension-line position to the user; it sets X and ends as soon as either point is
    ''' cancelled.
    ''' </summary>
    Shared Sub Linear()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(1) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            ' Doubled quotes in the VB literal become single quotes in the LISP text, and "\\"
            ' becomes the LISP string \\, which the command reads as a pause for user input.
            Befehl = "(defun PM_BEM( / EP1 EP2 X)(while(= x nil)(setq ep1(getpoint""\n" & Sp.Bem(1) & ": " & Sp.Bem(16) & """))(if(/= ep1 nil)(setq ep2(getpoint eP1""\n" & Sp.Bem(1) & ": " & Sp.Bem(17) & """)))(if(and(/= ep1 nil)(/= ep2 nil))(progn(princ""\n"")(princ """ & Sp.Bem(1) & ": " & Sp.Bem(18) & """)(command""_dimlinear""ep1 ep2""\\"")))(if(or(= ep1 nil)(= ep2 nil))(setq X T))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as Linear, but _dimaligned makes the dimension run parallel to the line between
    ''' the two picked points instead of horizontal or vertical.
    ''' </summary>
    Shared Sub Ausgerichtet()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(2) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM( / EP1 EP2 X)(while(= x nil)(setq ep1(getpoint""\n" & Sp.Bem(2) & ": " & Sp.Bem(16) & """))(if(/= ep1 nil)(setq ep2(getpoint eP1""\n" & Sp.Bem(2) & ": " & Sp.Bem(17) & """)))(if(and(/= ep1 nil)(/= ep2 nil))(progn(princ""\n"")(princ """ & Sp.Bem(2) & ": " & Sp.Bem(18) & """)(command""_dimaligned""ep1 ep2""\\"")))(if(or(= ep1 nil)(= ep2 nil))(setq X T))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' The ssget filter accepts only ARC entities. A single arc gets a normal _dimradius with a
    ''' pause for placement. For several arcs, object snap is switched off so the computed points
    ''' are not pulled onto nearby geometry, and each dimension is placed automatically at 45
    ''' degrees (pi/4) and distance 30 from the arc's group-10 point; a centre at (0,0) gives about
    ''' (21.21,21.21). The saved osmode is restored afterwards.
    ''' </summary>
    Shared Sub Radius()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(3) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM (/ AS I OS) (princ""\n" & Sp.Bem(3) & ": " & Sp.Bem(19) & """) (setvar""dimatfit""3) (setq as(ssget '((0 . ""ARC"")))) (if(/= as nil)  (if(=(sslength as)1)   (command""_dimradius""(ssname as 0)PAUSE)   (progn    (setq os(getvar""osmode""))    (setvar""osmode"" 0)    (setq I 0)    (while(< I(sslength as))     (command""_dimradius"" (ssname as I) (polar(cdr(assoc 10(entget (ssname as I))))(/ PI 4)30))     (setq I(+ I 1))    )    (setvar""osmode"" os)   )  ) )(princ))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Works like Radius but filters for CIRCLE entities and uses _dimdiameter with an automatic
    ''' offset of 1 instead of 30, so a centre at (10,0) gives about (10.71,0.71). DIMATFIT 2 is set
    ''' both through ParameterSet and inside the LISP code.
    ''' </summary>
    Shared Sub Durchmesser()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(4) & " - " & Sp.Bem(10), False, True)
            ParameterSet("DIMATFIT", 2)
            Dim Befehl As String
            Befehl = "(defun PM_BEM (/ AS I OS) (princ""\n" & Sp.Bem(4) & ": " & Sp.Bem(37) & """) (setvar""dimatfit""2) (setq as(ssget '((0 . ""CIRCLE"")))) (if(/= as nil)  (if(=(sslength as)1)   (command""_dimdiameter""(ssname as 0)PAUSE)   (progn    (setq os(getvar""osmode""))    (setvar""osmode"" 0)    (setq I 0)    (while(< I(sslength as))     (command""_dimdiameter"" (ssname as I) (polar(cdr(assoc 10(entget (ssname as I))))(/ PI 4)1))     (setq I(+ I 1))    )    (setvar""osmode"" os)   )  ) )(princ))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Before each _dimangular run, entlast is stored; when the three pauses produce no new entity,
    ''' entlast is unchanged and X ends the loop. Pressing Enter or cancelling therefore stops the
    ''' repetition.
    ''' </summary>
    Shared Sub Winkel()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(5) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM (/ VORHER X)(while (= x nil)(setq vorher (entlast))(princ""\n" & Sp.Bem(5) & ": " & Sp.Bem(20) & """)(command""_dimangular"" PAUSE PAUSE PAUSE)(if (equal vorher (entlast))(setq X T)(setq X nil))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' The empty string answers the first _dimangular prompt with Enter, which switches to the
    ''' vertex-based mode that needs four picks; the end test on entlast is the same as in Winkel.
    ''' </summary>
    Shared Sub WinkelP()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(21) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM (/ VORHER X)(while (= x nil)(setq vorher (entlast))(princ""\n" & Sp.Bem(21) & ": " & Sp.Bem(23) & """)(command""_dimangular"" """" PAUSE PAUSE PAUSE PAUSE)(if (equal vorher (entlast))(setq X T)(setq X nil))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Repeats _dimarc with two pauses (arc, then location) until a run creates no new entity.
    ''' </summary>
    Shared Sub Bogen()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(6) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM (/ VORHER X)(while (= x nil)(setq vorher (entlast))(princ""\n" & Sp.Bem(6) & ": " & Sp.Bem(22) & """)(command""_dimarc"" PAUSE PAUSE)(if (equal vorher (entlast))(setq X T)(setq X nil))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' On the first pass (Z = 0) the user selects the base dimension via _S, and Z becomes 1. Later
    ''' passes take one new origin and end the command with two Enters. The entlast end test runs
    ''' only on passes with Z = 1.
    ''' </summary>
    Shared Sub Basis()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(7) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM (/ VORHER X Z)(setq z 0)(while (= x nil)(setq vorher (entlast))(if (= Z 1)(progn(princ""\n" & Sp.Bem(7) & ": " & Sp.Bem(17) & """)(command""_dimbaseline"" PAUSE """" """")(if(equal vorher (entlast))(setq X T)(setq X nil)))(progn(princ""\n" & Sp.Bem(7) & ": " & Sp.Bem(24) & """)(command""_dimbaseline"" ""_S"" PAUSE)(setq z 1)))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Same two-phase loop as Basis, but _dimcontinue chains each new dimension from the previous
    ''' one instead of from a common base line.
    ''' </summary>
    Shared Sub Weiter()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(8) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM (/ VORHER X Z)(setq z 0)(while (= x nil)(setq vorher (entlast))(if (= Z 1)(progn(princ""\n" & Sp.Bem(8) & ": " & Sp.Bem(17) & """)(command""_dimcontinue"" PAUSE """" """")(if(equal vorher (entlast))(setq X T)(setq X nil)))(progn(princ""\n" & Sp.Bem(8) & ": " & Sp.Bem(24) & """)(command""_dimcontinue"" ""_S"" PAUSE)(setq z 1)))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' The -4 OR grouping lets the selection accept dimensions, arc dimensions and leaders
    ''' together. Each selection gets the current style applied, its text re-entered through
    ''' _dimedit _new, and its text moved back with _home. A non-empty selection ends the loop; an
    ''' empty one asks again.
    ''' </summary>
    Shared Sub BemaßungsTextWiederherstellen()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.BT(1) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM( / AS X)(while(= x nil)(setq as(ssget ' ((-4 . ""<OR"")(0 . ""DIMENSION"")(0 . ""ARC_DIMENSION"")(0 . ""LEADER"")(-4 . ""OR>""))))(if(/= as nil)(progn(command""_-dimstyle""""_apply""as"""")(command""_dimedit""""_new""""""as"""")(command""_dimedit""""_home"" as """")(setq X T)))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Applies the "pm mechanical" style to all dimensions in one _aidimstyle run, without any loop
    ''' or selection.
    ''' </summary>
    Shared Sub BemaßungsStilWiederherstellen()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(36) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM( / AS X)(command""_aidimstyle""""_apply""""pm mechanical""""_all"" """"))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' The offsets are read through Reg.Lesen and multiplied by the SC scale value, so they follow
    ''' the drawing scale. P1 is the centre line, P2 the contour and P3 the dimension position.
    ''' </summary>
    Shared Sub HalbSchnittBemaßung()
        If Start(True, True, Nothing) Then

            Dim Volllinien_Breite, Maßlinien_Abstand, ScaleFacto As Double
            Dim P1(), P2(), P3() As Double
            Dim LISp_Ident_Zw As String
            ScaleFacto = StringInDouble(CStr(Reg.Lesen("O_MA", "SC")))
            Volllinien_Breite = StringInDouble(CStr(Reg.Lesen("O_EI", "AbVollBem"))) * ScaleFacto
            Maßlinien_Abstand = StringInDouble(CStr(Reg.Lesen("O_EI", "AbBemBem"))) * ScaleFacto
            LISp_Ident_Zw = "PM_BEM_M" & Reg.Lesen("O_MA", "MA")
            StatusAnzeige(Sp.Bem(9) & " - " & Sp.Bem(10), False, True)
            Call ParameterSet("GENERATEASSOCVIEWS", 1)
            ZurückAnfang()
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            Call NummerSeiteErstellenSetzen(9, "NZ", False, True, True)
            ' Each prompt returns Nothing on Enter or cancel, and each following step runs only if
            ' the previous point exists.
            P1 = CAD.GetPoint(Nothing, "Wähle Ursprung der ersten Hilfslinie (Mittellinie):")
            If P1 IsNot Nothing Then
                P2 = CAD.GetPoint(P1, "Wähle die zweite Hilfslinie (Kontur):")
                If P2 IsNot Nothing Then
                    ' Ortho mode keeps the third pick aligned with P1.
                    ParameterSet("_ORTHOMODE", 1)
                    P3 = CAD.GetPoint(P1, "Wähle Position der Maßlinie oder ENTER für automatisch (Textposition):")
                    If P3 IsNot Nothing Then
                        Call HalbSchnittBemaßungsBefehl(P1, P2, P3)
                    Else
                        ' With no position picked, the position is derived by shifting the X value
                        ' by Volllinien_Breite. Each further contour pick then moves it by another
                        ' Maßlinien_Abstand, until the user answers with Enter.
                        P3 = P1
                        P3(0) += Volllinien_Breite
                        Call HalbSchnittBemaßungsBefehl(P1, P2, P3)
                        While P2 IsNot Nothing
                            P2 = CAD.GetPoint(Nothing, "Wähle die zweite Hilfslinie (Kontur):")
                            If P2 IsNot Nothing Then
                                P3(0) += Maßlinien_Abstand
                                Call HalbSchnittBemaßungsBefehl(P1, P2, P3)
                            Else
                                Exit While
                            End If
                        End While
                    End If
                End If
            End If
            ' Restores parameters and UCS and closes the step opened by ZurückAnfang, matching the
            ' setup done before the prompts.
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            StatusAnzeige("", False, True)
        End If
    End Sub
    ''' <summary>
    ''' Adds a rotated dimension at PI/2 between P1 and P2, placed at P3, so it measures the
    ''' distance perpendicular to the centre line. The first extension line and first dimension-line
    ''' half are hidden. "%%C&lt;&gt;" puts the diameter sign before the measured value, and
    ''' LinearScaleFactor 2 doubles that value. For example, P1 at y=0 and P2 at y=15 measures 15
    ''' and displays Ø30.
    ''' </summary>
    Shared Sub HalbSchnittBemaßungsBefehl(ByVal P1() As Double, ByVal P2() As Double, ByVal P3() As Double)
        Dim LINDim As BricscadDb.AcadDimension
        LINDim = BCadObj.ActiveDocument.ModelSpace.AddDimRotated(P1, P2, P3, ([Math].PI / 2))
        LINDim.ExtLine1Suppress = True
        LINDim.DimLine1Suppress = True
        LINDim.TextOverride = "%%C<>"
        LINDim.LinearScaleFactor = 2
        LINDim.HorizontalTextPosition = BricscadDb.AcDimHorizontalJustification.acFirstExtensionLine
    End Sub
    ''' <summary>
    ''' A negative TextGap draws a frame around the dimension text, so flipping the sign toggles the
    ''' frame for each selected dimension, leader or arc dimension. A gap of 0 stays 0 either way.
    ''' An empty set gives Anz = -1, and the loop does not run.
    ''' </summary>
    Shared Sub UmrandenEinAus()
        If Start(False, True, Nothing) Then
            Dim i, Anz As Short
            Dim ed, Auswahlsatz As Object
            Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,LEADER,ARC_DIMENSION", "")
            Anz = Auswahlsatz.count - 1
            For i = 0 To Anz
                ed = Auswahlsatz.item(i)
                If ed.TextGap < 0 Then
                    ed.TextGap = Math.Abs(ed.TextGap)
                Else
                    ed.TextGap = -ed.TextGap
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The 3D commands run only when ProgArtWahl is at least 1. Each pass resets the UCS to World,
    ''' so the three picked points are world coordinates. It then builds a UCS through ep1 (origin),
    ''' ep2 and ep3, and converts the points with trans from WCS (0) to the new UCS (1). This puts
    ''' the linear dimension in the plane of the three points.
    ''' </summary>
    Shared Sub Linear3D()
        If Definitionen.Programm.ProgArtWahl >= 1 Then
            If Start(True, True, Nothing) Then
                StatusAnzeige(Sp.Bem(11) & " - " & Sp.Bem(10), False, True)
                Dim Befehl As String
                Befehl = "(defun PM_BEM( / EP1 EP2 EP3 X) (setvar""osmode""1) (setvar""selectionmodes""0) (while(= x nil)  (command()""_UCS""""W"")  (setq ep1(getpoint""Ursprung der ersten Hilfslinie""))  (if(= ep1 nil)   (setq X T)   (progn    (setq ep2(getpoint ep1 ""Ursprung der weiten Hilfslinie""))    (if(= ep2 nil)     (setq X T)     (progn      (setq ep3(getpoint ep2 ""Abstand und Richtung der Bemaßungslinie""))      (if(= ep3 nil)       (setq X T)       (progn        (command""_UCS"" ep1 ep2 ep3)        (command""_dimlinear""(trans ep1 0 1)(trans ep2 0 1)(trans ep3 0 1))       )      )     )    )   )  ) ))"
                BemBefehlAusführen(Befehl, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each pass first aligns the UCS to a face chosen at the pause. Object snap 512 (nearest) then
    ''' makes the pick land on the curve, and _dimradius uses that point with a pause for placement.
    ''' Cancelling the pick ends the loop.
    ''' </summary>
    Shared Sub Radius3D()
        If Definitionen.Programm.ProgArtWahl >= 1 Then
            If Start(True, True, Nothing) Then
                StatusAnzeige(Sp.Bem(12) & " - " & Sp.Bem(10), False, True)
                Dim Befehl As String
                Befehl = "(defun PM_BEM( / EN1 X)(while(= x nil)(princ""\n"")(princ """ & Sp.Bem(26) & """)(command""_ucs""""_F""""\\"""""")(princ""\n"")(setvar""osmode""512)(setq en1(getpoint""" & Sp.Bem(27) & """))(if(/= en1 nil)(progn(setvar""osmode""0)(princ""\n"")(princ""" & Sp.Bem(18) & """)(command""_dimradius""en1""\\""))(setq X T))))"
                BemBefehlAusführen(Befehl, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same face-UCS and nearest-snap pattern as Radius3D, with _dimdiameter; the osmode value at
    ''' the start is stored in o.
    ''' </summary>
    Shared Sub Durchmesser3D()
        If Definitionen.Programm.ProgArtWahl >= 1 Then
            If Start(True, True, Nothing) Then
                StatusAnzeige(Sp.Bem(13) & " - " & Sp.Bem(10), False, True)
                Dim Befehl As String
                Befehl = "(defun PM_BEM( / EN1 X O)(setq o(getvar""osmode""))(while(= x nil)(princ""\n"")(princ """ & Sp.Bem(26) & """)(command""_ucs""""_F""""\\"" """")(princ""\n"")(setvar""osmode""512)(setq en1(getpoint""" & Sp.Bem(27) & """))(if(/= en1 nil)(progn(princ""\n"")(princ""" & Sp.Bem(18) & """)(command""_dimdiameter""en1""\\""))(setq X T))(setvar""osmode""o)))"
                BemBefehlAusführen(Befehl, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Aligns the UCS to a face, takes two points with nearest snap, and passes them to
    ''' _dimangular, followed by a pause for the arc position; cancelling either point ends the
    ''' loop.
    ''' </summary>
    Shared Sub Winkel3D()
        If Definitionen.Programm.ProgArtWahl >= 1 Then
            If Start(True, True, Nothing) Then
                StatusAnzeige(Sp.Bem(14) & " - " & Sp.Bem(10), False, True)
                Dim Befehl As String
                Befehl = "(defun PM_BEM( / EN1 EN2 X O)(setq o(getvar""osmode""))(while(= x nil)(princ""\n"")(princ""" & Sp.Bem(26) & """)(command""_ucs""""_F""""\\"""""")(princ""\n"")(setvar""osmode""512)(setq en1(getpoint""" & Sp.Bem(16) & """))(if(/= en1 nil)(progn(setq en2(getpoint""" & Sp.Bem(17) & """))(if(/= en2 nil)(progn(princ""\n"")(princ""" & Sp.Bem(28) & """)(command""_dimangular""en1 en2""\\""))(setq X T)))(setq X T))(setvar""osmode""o)))"
                BemBefehlAusführen(Befehl, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The two picked points define a crossing window. Only dimensions it touches are selected, and
    ''' _dimbreak in manual mode uses the same two points as break limits. The loop ends when either
    ''' point is cancelled.
    ''' </summary>
    Shared Sub Bruch()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(38) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM( /  X) (while(= x nil)  (setvar""Osmode""512)  (setq ep1(getpoint""\n" & Sp.Bem(38) & ": " & Sp.Bem(40) & """))  (if(/= ep1 nil)   (progn    (setq ep2(getpoint eP1""\n" & Sp.Bem(38) & ": " & Sp.Bem(41) & """))    (if(/= ep2 nil)     (progn      (setq as(ssget ""_C"" ep1 ep2 '((0 . ""DIMENSION""))))       (if(/= as nil)(command""_dimbreak"" as ""_m"" ep1 ep2 ))     )    )   )  )  (if(or(= ep1 nil)(= ep2 nil))(setq X T)) ))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Removes breaks (_r) from each selected dimension and repeats until the selection is empty.
    ''' </summary>
    Shared Sub BruchEntfernen()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(39) & " - " & Sp.Bem(10), False, True)
            Dim Befehl As String
            Befehl = "(defun PM_BEM( / AS X) (while(= x nil)  (princ""\n"")(princ """ & Sp.Bem(39) & ": " & Sp.Bem(29) & """)  (setq as(ssget '((0 . ""DIMENSION""))))  (if(/= as nil)   (command""_dimbreak"" as ""_r"")   (setq X T)  ) ))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Dimension spacing is scaled by SC only in model space; paper space uses factor 1. AB1 is the
    ''' distance of the first row from the picked base point, and AB2 is the step between rows.
    ''' </summary>
    Shared Sub Sort()
        If Start(True, True, Nothing) Then
            StatusAnzeige(Sp.Bem(1) & " - " & Sp.Bem(15), False, True)
            Dim Befehl As String
            Dim AB1, AB2, SF As Double
            If BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace Then
                SF = 1
            Else
                SF = StringInDouble(CStr(Reg.Lesen("O_MA", "SC")))
            End If
            AB1 = StringInDouble(CStr(Reg.Lesen("O_EI", "AbVollBem"))) * SF
            AB2 = StringInDouble(CStr(Reg.Lesen("O_EI", "AbBemBem"))) * SF
            ' For each rotated or aligned dimension, w is the angle from group 14 to group 10, and
            ' l is the signed distance of group 10 from P0 along w. Entries are sorted by l. An l
            ' within ±1 of the previous one shares its row; otherwise the row moves by AB2. With
            ' AB1 10, AB2 7 and l values 5, 5.5 and 20, the rows become 10, 10 and 17. Group 10 is
            ' rewritten with entmod.
            Befehl = "(defun PM_BEM(/ F X AB1 AB2 AB P0 AS ASLG I EN P10 P14 W P1 P2 P3 L LV LISTE DEF)(setq AB1 " & CStr(AB1) & ")(setq AB2 " & CStr(AB2) & ")(while (= x nil)(setq P0 nil)(setq as nil)(setq Liste nil)(command ""_UCS"" ""_W"")(setvar ""osmode"" 512)(setq p0(getpoint ""\n" & Sp.EG(0) & """))(setvar ""osmode"" 0)(if (= p0 nil)(setq X T)(progn(princ""\n" & Sp.Bem(29) & """)(setq as (ssget '((0 . ""DIMENSION""))))(if (= as nil)(setq X T)(progn(setq AsLg (sslength as))(setq i 0)(command ""_dimedit"" ""_home"" as """")(While (< i AsLg)(setq en (ssname as i))(setq def (entget en))(setq elna (cdr(assoc 100 (cdr (reverse def)))))(If (or(= elna ""AcDbRotatedDimension"")(= elna ""AcDbAlignedDimension""))(progn(if (= f nil)(if (Not (equal (cdr (assoc 210 def)) (list 0 0 1)))(progn(setq f T)(alert """ & Sp.Bem(30) & """))))(setq P10 (cdr (assoc 10 def)))(setq P14 (cdr (assoc 14 def)))(setq w (angle p14 p10))(setq P1 (polar p0 w 100))(setq P2 (polar p10 (- w (/ pi 2)) 100))(setq p3 (inters p0 p1 p10 p2 nil))(if (= w (angle p0 p3))(setq l (distance p0 p3))(setq l (- (distance p0 p3))))(setq Liste (append Liste (list (list l en w)))))(progn(princ(strcat ""\nACHTUNG <"" elna ""> kann nicht bearbeitet werden""))))(setq I (+ I 1)))(setq liste (vl-sort Liste (function (lambda (e1 e2) (<= (nth 0 e1) (nth 0 e2))))))(setq i 0)(While (< i (length liste))(setq def (entget (nth 1 (nth i liste))))(setq w (nth 2 (nth i liste)))(setq l (nth 0 (nth i liste)))(if (and lv (< lv (+ l 1)) (> lv (- l 1)))(setq lv lv)(progn(If (= i 0) (setq ab ab1) (setq ab (+ ab ab2)))(setq lv l)))(setq P1 (polar p0 (- w (/ pi 2)) 100))(setq p2 (inters p0 p1 p10 p14 nil))(setq p10 (Polar p1 w ab))(setq def (subst (cons 10 P10) (assoc 10 def) def))(entmod def)(setq i (+ i 1)))))))))"
            BemBefehlAusführen(Befehl)
        End If
    End Sub
    ''' <summary>
    ''' Shared runner for the PM_BEM definitions built above; it owns the setup and restore around
    ''' every command run.
    ''' </summary>
    Shared Sub BemBefehlAusführen(ByVal Befehl As String, Optional ByVal NurModel As Boolean = False)
        Dim LISP_Ident_Zw As String
        LISP_Ident_Zw = "PM_BEM_M" & Reg.Lesen("O_MA", "MA")
        ' Turns the helper into a command named after the MA value, so MA 3 yields (defun
        ' C:PM_BEM_M3. Each command string here contains one such definition.
        Befehl = Befehl.Replace("(defun PM_BEM", "(defun C:" & LISP_Ident_Zw)
        LISP_ENDE = False
        ZurückAnfang()
        Call Layer.NummerSeiteErstellenSetzen(9, "NZ", False, True, True)
        Call ParameterSet("GENERATEASSOCVIEWS", 1)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        ' The PM dimension style is created or activated before the first run, so dimensions
        ' created by the command use it.
        Call BemStyle_PM()
        LISP_ENDE = False
        ' The loop keeps starting the command until LISP_ENDE becomes True or the user cancels it
        ' (LISP_ABBRUCH). The flag is reset again after BemStyle_PM, so only a value set by the
        ' command run itself ends the loop.
        While LISP_ENDE = False AndAlso LISP_ABBRUCH = False
            LispCodeStart(Befehl, LISP_Ident_Zw, True, False, False, False)
        End While
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        StatusAnzeige("", False, True)
    End Sub


#End Region


#Region "Bem Liste"

    ''' <summary>
    ''' ListenToleranzen with the trimmed selection text returns a list split at ♪. The first
    ''' segment is a |-separated list of range limits, and the first field of each later segment
    ''' names a grid column.
    ''' </summary>
    Shared Sub ToleranzListErstellen(ByVal AuswahlListe As Object, ByVal AnzeigeListe As Object)
        Dim S As String
        S = AuswahlListe.Text.Trim(" ")
        Dim I As Short
        Dim J As Short
        Dim K As Short
        Dim T1 As System.Array
        Dim T2 As System.Array
        Dim [To] As Toleranz
        [To] = ListenToleranzen("10", S, "6")
        Dim Z As System.Array = [To].Liste.Split("♪")
        T1 = Z(0).split("|")
        With AnzeigeListe
            .Rows.Clear()
            .Columns.Clear()
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            K = .Columns.Add("SP1", "")
            .Columns.Item(K).Frozen = True
            ' The first data column header is padded to 7 characters and the others to 4.
            For J = 1 To Z.Length - 1
                T2 = Z(J).ToString.Split("|")
                If J = 1 Then
                    K = .Columns.Add(T2(0), T2(0).ToString.PadLeft(7))
                Else
                    K = .Columns.Add(T2(0), T2(0).ToString.PadLeft(4))
                End If
            Next
            ' Each range limit adds three rows: a 1-pixel silver separator, a row with the lower
            ' limit, and a row with the upper limit. The lower limit is 1 for the first range and
            ' the previous limit otherwise; limits 3|6 give ranges 1–3 and 3–6.
            For I = 0 To T1.Length - 1
                K = .Rows.Add
                .Rows.Item(K).Height = 1
                .Rows.Item(K).DefaultCellStyle.BackColor = Color.Silver
                K = .Rows.Add
                If I = 0 Then
                    .Rows.Item(K).Cells(0).Value = Sp.Tol(39).PadRight(5, " ") & "1".PadLeft(4, " ")
                Else
                    .Rows.Item(K).Cells(0).Value = Sp.Tol(40).PadRight(5, " ") & T1(I - 1).ToString.PadLeft(4, " ")
                End If
                K = .Rows.Add
                .Rows.Item(K).Cells(0).Value = Sp.Tol(41).PadRight(5, " ") & T1(I).ToString.PadLeft(4, " ")
                For J = 1 To Z.Length - 1
                    T2 = Z(J).ToString.Split("|")
                    ' The two limit rows hold the upper and lower deviation times 1000, so 0.025
                    ' shows as 25. When ListenToleranzen reports Fehler, the upper row shows a
                    ' dash and the lower row stays empty.
                    [To] = ListenToleranzen(T1(I).ToString.Trim, S, T2(0).ToString.Trim)
                    If [To].Fehler = False Then
                        .Rows.Item(K - 1).Cells(J).Value = [To].OberesAbmaß * 1000
                        .Rows.Item(K).Cells(J).Value = [To].UnteresAbmaß * 1000
                    Else
                        .Rows.Item(K - 1).Cells(J).Value = "───"
                        .Rows.Item(K).Cells(J).Value = ""
                    End If
                Next
            Next
            ' Column sizing and sorting are set after filling, so widths fit the final contents
            ' and sorting cannot break up the row triples.
            For I = 0 To Z.Length - 1
                .Columns.Item(I).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns.Item(I).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

        End With
    End Sub

#End Region

    ''' <summary>
    ''' INSUNITS 4, 5 and 6 are millimetres, centimetres and metres; any other unit leaves INSUNITS
    ''' unchanged. The first _-scalelistedit call deletes all scales, and the second adds one scale
    ''' per segment.
    ''' </summary>
    Shared Sub MaßstabslisteFürPapierbereichErstellen()
        Dim I As Short
        Dim T1() As String
        Dim T2() As String
        Dim Einheit As String
        Dim Befehl As String
        T1 = Maßstab("L").Split("♪")
        Einheit = CStr(Reg.Lesen("O_MA", "Einheit"))
        Befehl = "(defun C:ZendeRo_MassstabListeEinlesen()"
        Select Case Einheit
            Case "mm"
                Befehl += "(setvar""insunits""4)"
            Case "cm"
                Befehl += "(setvar""insunits""5)"
            Case "M"
                Befehl += "(setvar""insunits""6)"
        End Select
        Befehl += "(command""_-scalelistedit"" ""_D"" ""*"" ""_E"")(command""_-scalelistedit"" "
        ' The loop stops before the last segment, so a trailing ♪ produces no entry. A segment
        ' "x|50" with unit mm adds the name "mm x" with scale 1:50.
        For I = 0 To T1.Length - 2
            T2 = T1(I).Split("|")
            Befehl += """_A"" """ & Einheit & " " & T2(0) & """ ""1:" & T2(1) & """"
        Next
        Befehl += """_E""))"
        LispCodeStart(Befehl, "ZendeRo_MassstabListeEinlesen", False, False, True, False)
        Prompt("Einheit: " & Einheit, False, True)
    End Sub

    ''' <summary>
    ''' Chooses the style name by active space and searches DimStyles for an exact match. The DIM
    ''' variables are set only when the style is missing or Überschreiben is True. Returns True
    ''' after issuing the -dimstyle command and False if any step throws.
    ''' </summary>
    Overloads Shared Function BemStyle_PM(Optional Überschreiben As Boolean = False) As Boolean
        Dim Befehl, MSSt As String
        Try
            Dim DimStls As Object
            DimStls = BCadObj.ActiveDocument.DimStyles
            Dim I As Short
            Dim StylVor As Boolean = False
            Dim Px As Boolean
            If BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace Then
                Px = True
                MSSt = "PM mechanical PaperSpace"
            Else
                Px = False
                MSSt = "PM mechanical Model"
            End If
            For I = 0 To DimStls.count - 1
                If MSSt = DimStls(I).Name Then
                    StylVor = True
                    Exit For
                End If
            Next
            If Überschreiben = True Or StylVor = False Then

                Call TextStyle_PM()


                Call ParameterSet("DIMASSOC", 2)
                Call ParameterSet("DIMANNO", 0)

                Call ParameterSet("DIMADEC", 0)
                Call ParameterSet("DIMALT", 0)
                Call ParameterSet("DIMALTD", 2)
                Call ParameterSet("DIMALTF", 25.4)
                Call ParameterSet("DIMALTRND", 0)
                Call ParameterSet("DIMALTTD", 2)
                Call ParameterSet("DIMALTTD", 0)
                Call ParameterSet("DIMALTTZ", 0)
                Call ParameterSet("DIMALTU", 2)
                Call ParameterSet("DIMALTZ", 0)
                Call ParameterSet("DIMAPOST", "Beispiel Technik")
                Call ParameterSet("DIMARCSYM", 0)
                Call ParameterSet("DIMASZ", 3.5)
                Call ParameterSet("DIMATFIT", 3)
                Call ParameterSet("DIMAUNIT", 1)
                Call ParameterSet("DIMAZIN", 0)
                Call ParameterSet("DIMBLK", "")
                Call ParameterSet("DIMBLK1", "")
                Call ParameterSet("DIMBLK2", "")
                Call ParameterSet("DIMCEN", 1.5)
                Call ParameterSet("DIMCLRD", 0)
                Call ParameterSet("DIMCLRE", 0)
                Call ParameterSet("DIMCLRT", 0)
                Call ParameterSet("DIMDEC", 3)
                Call ParameterSet("DIMDLE", 1)
                Call ParameterSet("DIMDLI", 7)
                ' A comma is used as the decimal separator in dimension text.
                Call ParameterSet("DIMDSEP", ",")
                Call ParameterSet("DIMEXE", 1.8)
                Call ParameterSet("DIMEXO", 0.2)
                Call ParameterSet("DIMFRAC", 0)
                Call ParameterSet("DIMFXL", 1)
                Call ParameterSet("DIMFXLON", 0)
                Call ParameterSet("DIMGAP", 1)
                ' 0.785398… is pi/4, a 45-degree jog angle.
                Call ParameterSet("DIMJOGANG", 0.7853981633974483)
                Call ParameterSet("DIMJUST", 0)
                Call ParameterSet("DIMLDRBLK", "")
                Call ParameterSet("DIMLFAC", 1)
                Call ParameterSet("DIMLIM", 0)
                Call ParameterSet("DIMLTEX1", "")
                Call ParameterSet("DIMLTEX2", "")
                Call ParameterSet("DIMLTYPE", "")
                Call ParameterSet("DIMLUNIT", 2)
                Call ParameterSet("DIMLWD", -2)
                Call ParameterSet("DIMLWE", -2)
                Call ParameterSet("DIMPOST", "")
                Call ParameterSet("DIMRND", 0)
                Call ParameterSet("DIMSAH", 0)
                If Px = True Then
                    Call ParameterSet("DIMSCALE", 1)
                Else
                    ' In model space DIMSCALE takes the drawing scale, so sizes such as DIMTXT 3.5
                    ' are multiplied by it; a scale of 2 gives text height 7.
                    Call ParameterSet("DIMSCALE", StringInDouble(CStr(Reg.Lesen("O_MA", "SC"))))
                End If
                Call ParameterSet("DIMSD1", 0)
                Call ParameterSet("DIMSD2", 0)
                Call ParameterSet("DIMSE1", 0)
                Call ParameterSet("DIMSE2", 0)
                Call ParameterSet("DIMSOXD", 0)
                Call ParameterSet("DIMTAD", 1)
                Call ParameterSet("DIMTDEC", 4)
                Call ParameterSet("DIMTFAC", 1)
                Call ParameterSet("DIMTFILL", 0)
                Call ParameterSet("DIMTFILLCLR", 0)
                Call ParameterSet("DIMTIH", 0)
                Call ParameterSet("DIMTIX", 0)
                Call ParameterSet("DIMTM", 0)
                Call ParameterSet("DIMTMOVE", 0)
                Call ParameterSet("DIMTOFL", 1)
                Call ParameterSet("DIMTOH", 0)
                Call ParameterSet("DIMTOL", 0)
                Call ParameterSet("DIMTOLJ", 1)
                Call ParameterSet("DIMTP", 0)
                Call ParameterSet("DIMTSZ", 0)
                Call ParameterSet("DIMTVP", 0)
                Call ParameterSet("DIMTXSTY", "PM mechanical")
                Call ParameterSet("DIMTXT", 3.5)
                Call ParameterSet("DIMTXTDIREC", 0)
                Call ParameterSet("DIMTZIN", 0)
                Call ParameterSet("DIMUPT", 0)
                ' DIMZIN 8 suppresses trailing zeros in decimal values.
                Call ParameterSet("DIMZIN", 8)
                Call ParameterSet("DIMZIN", 8)
                Call ParameterSet("DIMZIN", 8)
                Call ParameterSet("DIMANNO", 0)

            End If
            ' The two -dimstyle sequences differ in the extra _Y, which answers the overwrite
            ' confirmation that an existing style name triggers.
            If StylVor = True Then
                Befehl = "(defun pm_bemst()(Command""_-dimstyle""""_AN""""_N""""" & MSSt & """ ""_Y"" """" """" """"))"
            Else
                Befehl = "(defun pm_bemst()(Command""_-dimstyle"" ""_AN"" ""_N"" """ & MSSt & """""""""""""""))"
            End If
            LispCodeStart(Befehl, "(PM_BEMST)", False, False, False, False)
            Return True
        Catch ex As System.Exception
            Return False
        End Try
    End Function

End Class

End Namespace
