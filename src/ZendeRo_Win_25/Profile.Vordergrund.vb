' Each mouse move over the form, the control L or any listed menu item passes the form and its
' focus state to Fenster.InVordergrund.
Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits System.Windows.Forms.Form

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, L.MouseMove, mnuTS.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK3.MouseMove, mnuTsOK4.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuStVideo.MouseMove
        ' ContainsFocus is also true when a child control holds focus, not only the form itself.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

    Private Structure Header
        Dim Bez As String
        Dim Länge As Single
        Dim DeSt As Short
    End Structure
End Class
End Namespace
