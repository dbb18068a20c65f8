Namespace ZendeRo_Win_25
''' <summary>
''' Werkzeuge aus dem CAD-Menü (CAD.FunktionStarten): Zeichnung bereinigen (T_BR) und einen
''' Festkörper an einer Ebene kappen, durch drei Punkte (T_K3) oder durch eine Fläche (T_KF).
''' </summary>
Partial Module Tool

    ''' <summary>
    ''' Entfernt alle nicht benutzten Blöcke, Layer, Linientypen, Stile usw. aus der Zeichnung.
    ''' Dreimal, weil erst das Bereinigen eines Blocks die in ihm benutzten Namen frei macht.
    ''' </summary>
    Public Sub Bereinig()
        If CAD.Start(True, True) = False Then Exit Sub
        Try
            CAD.ZurückAnfang()
            CAD.StatusAnzeige("Zeichnung bereinigen", False, True)
            Dim Dokument As Object = BCadObj.ActiveDocument
            For I As Integer = 1 To 3
                Dokument.PurgeAll()
            Next
            CAD.ZurückEnde()
            CAD.Prompt("Zeichnung bereinigt.", True, True)
        Catch ex As Exception
            If Expert Then FehlerMeldung("Tool.Bereinig")
        End Try
        CAD.StatusAnzeige("", False, True)
    End Sub

    ''' <summary>
    ''' Kappt einen gewählten Festkörper an der Ebene durch drei gewählte Punkte.
    ''' </summary>
    Public Sub Kappen_3P()
        If CAD.Start(True, True) = False Then Exit Sub
        Dim Körper As Object = KappenStart()
        If Körper IsNot Nothing Then
            Dim P1 As Object = CAD.GetPoint(Nothing, "Ersten Punkt der Schnittebene wählen:")
            Dim P2 As Object = If(P1 Is Nothing, Nothing, CAD.GetPoint(P1, "Zweiten Punkt der Schnittebene wählen:"))
            Dim P3 As Object = If(P2 Is Nothing, Nothing, CAD.GetPoint(P1, "Dritten Punkt der Schnittebene wählen:"))
            If P3 IsNot Nothing Then Kappen(Körper, P1, P2, P3)
        End If
        KappenEnde()
    End Sub

    ''' <summary>
    ''' Kappt einen gewählten Festkörper an der Ebene einer gewählten Fläche. Die Fläche wird wie
    ''' bei den 3D-Bemaßungen mit BKS "Fläche" gewählt; die Ebene ist die XY-Ebene dieses BKS.
    ''' </summary>
    Public Sub Kappen_FL()
        If CAD.Start(True, True) = False Then Exit Sub
        Dim Körper As Object = KappenStart()
        If Körper IsNot Nothing Then
            CAD.LispCodeStart("(defun PM_KAPPEN_FL()(princ""\nFläche der Schnittebene wählen:"")(command""_UCS""""_F"" PAUSE """")(princ))",
                              "(PM_KAPPEN_FL)", True, True, False, False)
            Try
                If LISP_ABBRUCH = False Then
                    Dim Ursprung() As Double = CType(CAD.ParameterGet("UCSORG"), Double())
                    Dim XRichtung() As Double = CType(CAD.ParameterGet("UCSXDIR"), Double())
                    Dim YRichtung() As Double = CType(CAD.ParameterGet("UCSYDIR"), Double())
                    Dim P2(2), P3(2) As Double
                    For I As Integer = 0 To 2
                        P2(I) = Ursprung(I) + XRichtung(I)
                        P3(I) = Ursprung(I) + YRichtung(I)
                    Next
                    ' Die Seite wird im Welt-BKS gewählt, wie die Ebenenpunkte.
                    CAD.BksWeltSetzen()
                    Kappen(Körper, Ursprung, P2, P3)
                End If
            Catch ex As Exception
                If Expert Then FehlerMeldung("Tool.Kappen_FL")
            End Try
        End If
        KappenEnde()
    End Sub

    ''' <summary>
    ''' Sichert BKS und Parameter und lässt einen Festkörper wählen; Nothing, wenn nichts gewählt
    ''' wurde.
    ''' </summary>
    Private Function KappenStart() As Object
        CAD.ZurückAnfang()
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        CAD.ParameterSet("OSMODE", 0)
        CAD.StatusAnzeige("Festkörper kappen", False, True)
        Dim Wahl As Object() = CAD.GetEntity("Festkörper zum Kappen wählen:", "AcDb3dSolid")
        If Wahl Is Nothing Then Return Nothing
        Return Wahl(0)
    End Function

    Private Sub KappenEnde()
        CAD.StatusAnzeige("", False, True)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        Try
            CAD.ZurückEnde()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Schneidet den Körper an der Ebene P1, P2, P3 (Weltkoordinaten). Der Teil auf der
    ''' Normalenseite (P2-P1)×(P3-P1) bleibt der alte Körper, der andere wird ein neuer Körper.
    ''' Ein danach gewählter Punkt bestimmt die Seite, die bleibt; ohne Punkt (Enter/ESC) bleiben
    ''' beide Teile.
    ''' </summary>
    Private Sub Kappen(ByVal Körper As Object, ByVal P1 As Object, ByVal P2 As Object, ByVal P3 As Object)
        Dim A(2), B(2), C(2) As Double
        For I As Integer = 0 To 2
            A(I) = CDbl(P1(I)) : B(I) = CDbl(P2(I)) : C(I) = CDbl(P3(I))
        Next
        Dim Normale() As Double = {(B(1) - A(1)) * (C(2) - A(2)) - (B(2) - A(2)) * (C(1) - A(1)),
                                   (B(2) - A(2)) * (C(0) - A(0)) - (B(0) - A(0)) * (C(2) - A(2)),
                                   (B(0) - A(0)) * (C(1) - A(1)) - (B(1) - A(1)) * (C(0) - A(0))}
        If Normale(0) = 0 And Normale(1) = 0 And Normale(2) = 0 Then
            CAD.Prompt("Die drei Punkte liegen auf einer Linie.", True, True)
            Exit Sub
        End If
        Try
            Dim Seite As Object = CAD.GetPoint(Nothing, "Punkt auf der Seite wählen, die bleibt <beide>:")
            Dim Gegenteil As Object = Körper.SliceSolid(A, B, C, True)
            If Seite Is Nothing Or Gegenteil Is Nothing Then Exit Sub
            Dim Abstand As Double = 0
            For I As Integer = 0 To 2
                Abstand += Normale(I) * (CDbl(Seite(I)) - A(I))
            Next
            If Abstand > 0 Then
                Gegenteil.Delete()
            ElseIf Abstand < 0 Then
                Körper.Delete()
            End If
        Catch ex As Exception
            CAD.Prompt("Der Körper kann an dieser Ebene nicht gekappt werden.", True, True)
            If Expert Then FehlerMeldung("Tool.Kappen")
        End Try
    End Sub

End Module
End Namespace
