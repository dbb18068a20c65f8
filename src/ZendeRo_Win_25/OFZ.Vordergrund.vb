' Handles mouse movement over the form, its tabs, Wahl or its menu items by passing the form and
' its focus state to Fenster.InVordergrund.
Namespace ZendeRo_Win_25
Partial Friend Class OFZ
    Inherits System.Windows.Forms.Form

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, Tab.MouseMove, Tab1.MouseMove, Tab4.MouseMove, Tab2.MouseMove, Tab3.MouseMove, Wahl.MouseMove, mnuTS.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTMassStab.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        ' ContainsFocus is true when the form itself or any of its child controls holds input
        ' focus.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
