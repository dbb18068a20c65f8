' Builds a 3D bore of one of four kinds from the form's inputs, and keeps the form's number fields
' and window state in line with stored settings. Erstellen opens a run with Fu3D.ErstellenStart,
' calls the builder that matches the stored choice, and hands the returned ID and the start value
' to Fu3D.erstellenEnde. DezimalstellenAnzeigeEinstellen applies one stored decimal count to every
' dimension field of the B1 to B4 groups. FormVordergrund calls Fenster.InVordergrund whenever the
' mouse moves over the form, the choice controls or the menu items.
Namespace ZendeRo_Win_25
Partial Public Class Bohrung3D
    Inherits System.Windows.Forms.Form    'erbt aus forms

    Private Sub Erstellen(ByVal WieErstellen As Short)
        ' Inside this method the local Wahl1 hides the form's Wahl1 control; only the values 1 to
        ' 4 pick a builder, and any other value passes ID to erstellenEnde still as "".
        Dim Wahl1 As Short = CInt(Reg.Lesen(Key, "W"))
        Dim ID$ = "", a% = Fu3D.ErstellenStart(Me, mnuTsFix) 'Wenn abbrechen gedrückt wurde, a% = -1
        ' Returning on -1 skips the builders and erstellenEnde, so a cancelled run neither builds
        ' nor finishes anything.
        If a = -1 Then Exit Sub

        Dim Schritt As Double
        ' CDbl throws if the stored text cannot be read as a number; otherwise every builder gets
        ' the same step value.
        Schritt = CDbl(Reg.Lesen("O_EI", "MlÜs"))

        ' Each builder gets the prefix of its own control group, e.g. choice 3 calls
        ' DurchgangsStufenbohrung with "B3".
        Select Case Wahl1
            Case 1 : ID = Durchgangsbohrung(Schritt, "B1")    'Durchgangsbohrung
            Case 2 : ID = Sacklochbohrung(Schritt, "B2")    'Sacklochbohrung
            Case 3 : ID = DurchgangsStufenbohrung(Schritt, "B3")    'DurchgangsStufenbohrungen
            Case 4 : ID = SacklochStufenbohrung(Schritt, "B4")    'SacklochStufenbohrungen
        End Select
        ' a is passed on unchanged as the value that ErstellenStart returned.
        Fu3D.erstellenEnde(Me, WieErstellen, ID, a)
    End Sub


    Public Sub DezimalstellenAnzeigeEinstellen()
        ' The value is read once and converted with CInt for each field, so a stored 2 gives every
        ' listed field two decimal places.
        Dim Stellenanzahl As Decimal = Reg.Lesen("O_EI", "De3D")

        B1_D1.DecimalPlaces = CInt(Stellenanzahl)
        B1_L1.DecimalPlaces = CInt(Stellenanzahl)
        B1_F1.DecimalPlaces = CInt(Stellenanzahl)
        B1_F2.DecimalPlaces = CInt(Stellenanzahl)

        B2_D1.DecimalPlaces = CInt(Stellenanzahl)
        B2_L1.DecimalPlaces = CInt(Stellenanzahl)
        B2_L2.DecimalPlaces = CInt(Stellenanzahl)
        B2_F1.DecimalPlaces = CInt(Stellenanzahl)

        B3_D1.DecimalPlaces = CInt(Stellenanzahl)
        B3_L1.DecimalPlaces = CInt(Stellenanzahl)
        B3_L2.DecimalPlaces = CInt(Stellenanzahl)
        B3_F1.DecimalPlaces = CInt(Stellenanzahl)
        B3_D2.DecimalPlaces = CInt(Stellenanzahl)
        B3_L3.DecimalPlaces = CInt(Stellenanzahl)
        B3_F2.DecimalPlaces = CInt(Stellenanzahl)

        B4_D1.DecimalPlaces = CInt(Stellenanzahl)
        B4_L1.DecimalPlaces = CInt(Stellenanzahl)
        B4_L2.DecimalPlaces = CInt(Stellenanzahl)
        B4_D2.DecimalPlaces = CInt(Stellenanzahl)
        B4_L3.DecimalPlaces = CInt(Stellenanzahl)
        B4_L4.DecimalPlaces = CInt(Stellenanzahl)
        B4_F1.DecimalPlaces = CInt(Stellenanzahl)
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove,
                                                                             Wahl.MouseMove, Wahl1.MouseMove, Wahl2.MouseMove, Wahl3.MouseMove, Wahl4.MouseMove,
                                                                             mnuTS.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove,
                                                                             mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove,
                                                                             mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove,
                                                                             mnuStVideo.MouseMove
        ' ContainsFocus tells InVordergrund whether this form or one of its controls already has
        ' the focus.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
