' Whenever the mouse moves over the form or any listed choice control or menu item, the form and
' its current focus state are passed to Fenster.InVordergrund.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Namespace ZendeRo_Win_25
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls missing from this Handles clause do not trigger the call.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles _
        Me.MouseMove, WahlA.MouseMove, WahlA1.MouseMove, WahlA2.MouseMove, WahlA3.MouseMove,
        WahlA4.MouseMove, WahlA5.MouseMove, WahlA6.MouseMove, mnuTS.MouseMove,
        mnuTsAus.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove,
        mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        ' ContainsFocus is true when this form or one of its child controls holds keyboard focus.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub
End Class
End Namespace
