' Relays three events of the Profile form: a click on InfoBild goes to Fu.ZoomBildAnzeigen, while
' moves and resizes reach Fenster only while aktuall is True.
Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits System.Windows.Forms.Form


    Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.Click
        ' The picture's Tag is converted with CStr, so it must hold a value that can be turned
        ' into a String.
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub

    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Scheiben_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

End Class
End Namespace
