Namespace ZendeRo_Win_25
Partial Public Class Ansicht

    ''' <summary>
    ''' Führt die Wahl der offenen Karte aus: Grundansichten (AnsichtZeichnen), Schnittansicht
    ''' (SchnittZeichnen), Detailansicht oder Bruch (BruchZeichnen). Alle brauchen ein Layout
    ''' (Papierbereich); im Modellbereich melden sie das und zeichnen nichts. Das Fenster ist
    ''' währenddessen ausgeblendet.
    ''' </summary>
    Private Sub Ok()
        If Not CAD.Start(True, True, Nothing) Then Exit Sub
        Fenster.EinAus(Me, False, True)
        CAD.ZurückAnfang()
        Select Case Tab.SelectedTab.Name
            Case "TabAnsicht" : AnsichtZeichnen()
            Case "TabSchnitt" : SchnittZeichnen()
            Case "TabDetail" : DetailZeichnen()
            Case "TabBruch" : BruchZeichnen()
        End Select
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True, True)
    End Sub

    ''' <summary>
    ''' Detailansicht mit _VIEWDETAIL: DetailWahl 1 kreisförmig um einen Mittelpunkt mit dem Radius
    ''' DetailRadius, 2 rechteckig über zwei Eckpunkte; danach wird die Lage der Ansicht gewählt.
    ''' Das neue Ansichtsfenster bekommt den Maßstab DetailMaPos aus ListeMass, die Beschriftung den
    ''' Textstil und Layer wie beim Schnitt. Ein Abbruch der Punktwahl zeichnet nichts.
    ''' </summary>
    Private Function DetailZeichnen() As Boolean
        Dim Wahl As Short = CShort(Reg.Lesen(Key, "DetailWahl"))
        Dim P1, P2, Ort As Object
        Dim Grenze As String
        Dim Lisp As String
        Dim AnfangIndex As Integer

        If CAD.ImModellbereich(True) Then Return False
        CAD.AltParameterSichern()

        P1 = CAD.GetPoint(Nothing, Sp.An(If(Wahl = 2, 58, 57)))
        If P1 Is Nothing Then
            CAD.AltParameterSetzen()
            Return False
        End If
        If Wahl = 2 Then
            P2 = CAD.GetPoint(P1, Sp.An(59))
            If P2 Is Nothing Then
                CAD.AltParameterSetzen()
                Return False
            End If
            Grenze = Chr(34) + "_B" + Chr(34) + Chr(34) + "_R" + Chr(34) + LispPunkt(P1) + LispPunkt(P2)
        Else
            Grenze = Chr(34) + "_B" + Chr(34) + Chr(34) + "_C" + Chr(34) + LispPunkt(P1) + " " + CDbl(DetailRadius.Value).ToString.Replace(",", ".")
        End If
        Ort = CAD.GetPoint(P1, Sp.An(60))
        If Ort Is Nothing Then
            CAD.AltParameterSetzen()
            Return False
        End If

        CAD.StatusAnzeige("bitte warten...", True, True)
        CAD.ParameterSet("OSMODE", 0)
        Lisp = "(defun C:PM_VIEWDETAIL()(Command" + Chr(34) + "_VIEWDETAIL" + Chr(34) + Grenze + LispPunkt(Ort) + Chr(34) + Chr(34) + ")(princ))"
        AnfangIndex = CAD.LetztesElementIndex()
        CAD.LispCodeStart(Lisp, "PM_VIEWDETAIL", False, True, False, False)
        NeueAnsichtenGestalten(AnfangIndex, "DetailMaPos")

        CAD.AltParameterSetzen()
        Return True
    End Function

    ''' <summary>
    ''' Was ein Ansichtsbefehl ab AnfangIndex im Layout erzeugt hat: Ansichtsfenster auf den Layer
    ''' "Drafting Viewports" mit dem Maßstab an der Position MaPos (Registry-Wert) von ListeMass,
    ''' Beschriftungen im Textstil "PM mechanical" auf Layer 13.
    ''' </summary>
    Private Sub NeueAnsichtenGestalten(AnfangIndex As Integer, MaPos As String)
        Dim Lineweight As Layer.LI
        For Hilf As Integer = AnfangIndex To CAD.LetztesElementIndex() - 1
            Dim Element As Object = CAD.Bereich.item(Hilf)
            Select Case Element.EntityName.ToString
                Case "AcDbViewport"
                    Element.Layer = "Drafting Viewports"
                    If ListeMass IsNot Nothing Then
                        Element.CustomScale = MaßstabFaktor(MaPos)
                    End If
                Case "AcDbMText"
                    Layer.NummerSeiteErstellenSetzen(13, "NZ", False, True, True)
                    CAD.TextStyle_PM()
                    Lineweight = Layer.RegLesen(13, "")
                    Element.StyleName = "PM mechanical"
                    Element.Layer = Lineweight.AKNamen
            End Select
        Next
    End Sub

    ''' <summary>Faktor des Maßstabs an der Position MaPos (Registry-Wert) von ListeMass, z. B. 0,5 für 1:2.</summary>
    Private Function MaßstabFaktor(MaPos As String) As Double
        Return 1 / Fu.StringInDouble(ListeMass(Reg.Lesen(Key, MaPos)).ToString.Split("|"c)(1))
    End Function

    ''' <summary>
    ''' Punkt als LISP-Liste mit Dezimalpunkt, z. B. "(List 10.5 20 0)".
    ''' </summary>
    Private Function LispPunkt(P As Object) As String
        Return "(List " + CDbl(P(0)).ToString.Replace(",", ".") + " " + CDbl(P(1)).ToString.Replace(",", ".") + " 0)"
    End Function

End Class
End Namespace
