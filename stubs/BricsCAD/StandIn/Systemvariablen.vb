' Stand-in for BricsCAD: the system variables of a drawing, typed like the CAD host answers them.
' LASTPOINT is kept in world coordinates and read and written in those of the current UCS.
Imports BricscadDb

Namespace BricscadStandIn

    Friend Class Systemvariablen

        Private ReadOnly Doc As Dokument
        Private ReadOnly Werte As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(d As Dokument)
            Doc = d
            For Each n In {"OSMODE", "3DOSMODE", "SNAPMODE", "SNAPTYPE", "ATTDIA", "QUADDISPLAY", "ORTHOMODE", "ERRNO", "USERI1", "GRIDMODE", "NOMUTT", "SELECTIONMODES", "PERSPECTIVE"}
                Werte(n) = CShort(0)
            Next
            Werte("ATTREQ") = CShort(1)
            Werte("UCSICON") = CShort(3)
            Werte("DYNMODE") = CShort(3)
            Werte("ROLLOVERTIPS") = CShort(1)
            Werte("AUTOSNAP") = CShort(63)
            Werte("INSUNITS") = CShort(4)
            Werte("CMDECHO") = CShort(1)
            Werte("FILEDIA") = CShort(1)
            Werte("PDMODE") = CShort(0)
            Werte("LTSCALE") = 1.0
            Werte("VIEWSIZE") = 100.0
            Werte("VIEWCTR") = New Double() {0, 0, 0}
            Werte("LASTPOINT") = New Double() {0, 0, 0}
            Werte("INSBASE") = New Double() {0, 0, 0}
            Werte("SNAPUNIT") = New Double() {10, 10}
            Werte("GRIDUNIT") = New Double() {10, 10}
            For Each n In {"MODEMACRO", "USERS1", "USERS2", "USERS3", "USERS4", "USERS5"}
                Werte(n) = ""
            Next
            Werte("CMLEADERSTYLE") = "Standard"
            Werte("CTABLESTYLE") = "Standard"
        End Sub

        ''' <summary>Unknown names raise an error, as in the CAD host.</summary>
        Friend Function Lesen(Name As String) As Object
            Select Case Name.ToUpperInvariant()
                Case "CLAYER" : Return Doc.mAktiveEbene.mName
                Case "TEXTSTYLE" : Return Doc.mAktiverTextstil.mName
                Case "DIMSTYLE" : Return Doc.mAktiverBemStil.mName
                ' Paper space always reads as "Layout1" here, whatever layouts the drawing holds,
                ' while BricsCAD returns the name of the layout tab that is actually current.
                Case "CTAB" : Return If(Doc.mRaum = AcActiveSpace.acModelSpace, "Model", "Layout1")
                Case "UCSORG" : Return Kopie(Doc.KS.Ursprung)
                Case "UCSXDIR" : Return Kopie(Doc.KS.X)
                Case "UCSYDIR" : Return Kopie(Doc.KS.Y)
                Case "LICKEY" : Return Sitzung.LicKey
                Case "ROAMABLEROOTPREFIX" : Return Sitzung.Wurzelordner()
                Case "DWGNAME" : Return Doc.mName
                Case "DWGPREFIX" : Return Doc.mPfad
                Case "LASTPOINT" : Return Doc.KS.VonWelt(CType(Werte(Name), Double()))
            End Select
            Dim w As Object = Nothing
            If Not Werte.TryGetValue(Name, w) Then Throw Fehler.Ungültig("system variable " & Name)
            If TypeOf w Is Double() Then Return Kopie(CType(w, Double()))
            Return w
        End Function

        ''' <summary>Any name is taken; a value is converted to the type the variable already has.</summary>
        Friend Sub Schreiben(Name As String, Wert As Object)
            Select Case Name.ToUpperInvariant()
                Case "CLAYER"
                    Dim l = Doc.mEbenen.Suchen(CStr(Wert))
                    If l Is Nothing Then Throw Fehler.NichtGefunden(CStr(Wert))
                    Doc.mAktiveEbene = l
                    Return
                Case "TEXTSTYLE"
                    Dim t = Doc.mTextstile.Suchen(CStr(Wert))
                    If t Is Nothing Then Throw Fehler.NichtGefunden(CStr(Wert))
                    Doc.mAktiverTextstil = t
                    Return
                Case "CTAB"
                    ' Any name other than Model switches to paper space here without checking that
                    ' such a layout exists, while BricsCAD rejects a layout name the drawing does
                    ' not have.
                    Doc.mRaum = If(String.Equals(CStr(Wert), "Model", StringComparison.OrdinalIgnoreCase), AcActiveSpace.acModelSpace, AcActiveSpace.acPaperSpace)
                    Return
                Case "LASTPOINT"
                    LetzterPunkt(Pkt(Wert))
                    Return
                Case "UCSORG", "UCSXDIR", "UCSYDIR", "LICKEY", "ROAMABLEROOTPREFIX", "DWGNAME", "DWGPREFIX"
                    Throw Fehler.Ungültig("read-only system variable " & Name)
            End Select
            Dim alt As Object = Nothing
            Werte.TryGetValue(Name, alt)
            Try
                If TypeOf alt Is Short Then
                    Wert = CShort(Wert)
                ElseIf TypeOf alt Is Double Then
                    Wert = CDbl(Wert)
                ElseIf TypeOf alt Is String Then
                    Wert = CStr(Wert)
                ElseIf TypeOf alt Is Double() Then
                    Wert = If(TypeOf Wert Is String, Zweier(CStr(Wert)), Zahlen(Wert))
                End If
            Catch ex As InvalidCastException
                Throw Fehler.Ungültig("value for " & Name)
            End Try
            ' A name not set up in the constructor is stored here unchecked and unconverted, so
            ' unknown variables are accepted by this stub, while the CAD host raises an error for
            ' them.
            Werte(Name) = Wert
        End Sub

        ''' <summary>"5, 5" as given for SNAPUNIT/GRIDUNIT.</summary>
        Private Shared Function Zweier(t As String) As Double()
            Dim teile = t.Split(","c)
            Dim r(teile.Length - 1) As Double
            For i = 0 To teile.Length - 1
                If Not TextAlsZahl(teile(i), r(i)) Then Throw New InvalidCastException()
            Next
            Return r
        End Function

        ''' <summary>The point as given in the current UCS.</summary>
        Friend Sub LetzterPunkt(p As Double())
            Werte("LASTPOINT") = Doc.KS.NachWelt(Pkt(p))
        End Sub

    End Class

End Namespace
