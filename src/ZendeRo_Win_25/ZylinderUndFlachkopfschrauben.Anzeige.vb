' Enables or disables the form's inputs according to the node selected in L, and hands mouse
' movement over the form to a foreground routine. AnzeigeAK turns the selected node into three
' flags: the first covers the main controls and OK menu items, the second vZ, the third mG.
Namespace ZendeRo_Win_25
Partial Public Class ZylinderUndFlachkopfschrauben
    Inherits System.Windows.Forms.Form

#Region "Toolstrip"
#End Region

    Private Sub AnzeigeAK()
        Dim r_Flag() As Boolean

        If L.SelectedNode.Level = 0 Then
            ' A top-level node gets three False values, disabling every listed control.
            r_Flag = New Boolean(2) {}
        Else
            ' The last character of the node name picks the flags; for example, a name ending in
            ' "3" enables the main group and vZ but disables mG.
            Select Case CInt(L.SelectedNode.Name.Substring(L.SelectedNode.Name.Length - 1))
                Case 1
                    r_Flag = New Boolean() {True, True, True}
                Case 2
                    r_Flag = New Boolean() {True, True, True}
                Case 3
                    r_Flag = New Boolean() {True, True, False}
                Case 4
                    r_Flag = New Boolean() {True, True, False}
                Case 5
                    r_Flag = New Boolean() {True, True, False}
                Case 6
                    r_Flag = New Boolean() {True, False, True}
            End Select
        End If

        GW_1.Enabled = r_Flag(0)
        GW_2.Enabled = r_Flag(0)
        L1T.Enabled = r_Flag(0)
        L1.Enabled = r_Flag(0)
        L3T.Enabled = r_Flag(0)
        L3.Enabled = r_Flag(0)
        mM.Enabled = r_Flag(0)

        mnuTsOK0.Enabled = r_Flag(0)
        mnuTsOK1.Enabled = r_Flag(0)
        mnuTsOk2.Enabled = r_Flag(0)

        vZ.Enabled = r_Flag(1)

        mG.Enabled = r_Flag(2)
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, L.MouseMove, mnuTS.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove
        ' Passes whether the form holds focus along with the form itself.
        Call Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
