Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "O_LS" (layer pages). The page settings themselves are not in the
''' program yet, so the window opens and closes like the others. SeitenNamenPrüfen is the check
''' that Layer.Aktuallisieren and Layer.SeiteAlleLayerAusEin call for every layer of a drawing.
''' </summary>
Public Class LSV
    Inherits LeeresFenster

    Public Const Key As String = "O_LS"

    Public Sub New()
        MyBase.New(Key, Function() Sp.LS(0))
    End Sub

    ''' <summary>
    ''' Splits a layer name of the numbered scheme (Layer.RegLesen: number &amp; base name &amp; page)
    ''' into its parts: "03-VERDECKTE_KANTE_05" gives number "03" (LN 3), the base name
    ''' "-VERDECKTE_KANTE_" that record O_LA\L03 holds, and page "05" (LSN 5). LayerInPmLayerSystem
    ''' is True only when that page is one of the pages stored under O_LS (NZ, SY, ZE, ME, 3E, CN,
    ''' PN, RS). A name that does not start with a number and the base name of its record comes
    ''' back with every part empty.
    ''' </summary>
    Friend Shared Function SeitenNamenPrüfen(LayerName As String) As LayerSeitenNamenPrüfung
        Dim SN As New LayerSeitenNamenPrüfung
        Dim Nr As Short
        If LayerName.Length < 3 OrElse Not Short.TryParse(LayerName.Substring(0, 2), Nr) Then Return SN
        Dim Satz As Object = Reg.Lesen("O_LA", "L" & LayerName.Substring(0, 2))
        If Satz Is Nothing Then Return SN
        Dim Basis As String = Satz.ToString.Split("|")(0).Trim
        If Basis = "" OrElse Not LayerName.Substring(2).StartsWith(Basis) Then Return SN

        SN.LayerNummer = LayerName.Substring(0, 2)
        SN.LN = Nr
        SN.LayerNamen = Basis
        SN.LayerSeitenNummer = LayerName.Substring(2 + Basis.Length)
        Short.TryParse(SN.LayerSeitenNummer, SN.LSN)
        For Each Seite As String In {"NZ", "SY", "ZE", "ME", "3E", "CN", "PN", "RS"}
            If SN.LayerSeitenNummer <> "" AndAlso SN.LayerSeitenNummer = CStr(Layer.SeitenNamenVorgabeSuchen(Seite)) Then
                SN.LayerInPmLayerSystem = True
            End If
        Next
        Return SN
    End Function
End Class
End Namespace
