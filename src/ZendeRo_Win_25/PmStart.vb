' Hides the start form on load, unchecks mnuTsFix, then calls Updaten.Prüfen.
Namespace ZendeRo_Win_25
Public Class PmStart
    Public Const Key = "PmS"

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Visible = False
        mnuTsFix.Checked = False
        Updaten.Prüfen()
    End Sub
End Class
End Namespace
