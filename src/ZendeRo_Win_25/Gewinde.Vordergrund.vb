' Mouse movement over the form and each of its listed menu controls runs one handler, so pointer
' motion anywhere on the dialog leads to the same call.
Namespace ZendeRo_Win_25
Partial Friend Class Gewinde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bring Form in Front on Alt+Tab
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As System.EventArgs) Handles Me.MouseMove, Wahl.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        ' ContainsFocus is true when the form or any child control holds keyboard focus, so the
        ' helper receives the form's current focus state with it.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

End Class
End Namespace
