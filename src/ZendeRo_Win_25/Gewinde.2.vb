Namespace ZendeRo_Win_25
Partial Friend Class Gewinde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bring Form in Front on Alt+Tab
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As System.EventArgs)
        ' ContainsFocus is also true when a child control holds the focus.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub

End Class
End Namespace
