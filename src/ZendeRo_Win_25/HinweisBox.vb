' Shows a non-modal note whose back colour frames a label of up to three lines. Starten fills and
' sizes it and may store a centred position in X and Y. Its Show call then runs Load, which
' applies that position.
Namespace ZendeRo_Win_25
Public Class HinweisBox
    Dim X As Short, Y As Short

    Private Sub HinweisBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The position is applied only when both values are nonzero, so a target of exactly 0 on
        ' either axis keeps the default placement.
        If X <> 0 And Y <> 0 Then
            Me.Top = Y : Me.Left = X
        End If
        Fu.Anhalten(0.1)
    End Sub
    Overloads Sub Starten(ByVal RahmenFarbe As Color, ByVal ErsteZeile As String, Optional ByVal ZweiteZeile As String = "", Optional ByVal DritteZeile As String = "", Optional ByVal VonFormObjekt As Form = Nothing)
        Select Case True
            Case ZweiteZeile = "" And DritteZeile = ""
                MSG.Text = ErsteZeile
            ' An empty second line with a non-empty third falls through to Case Else and leaves a
            ' blank middle line.
            Case DritteZeile = ""
                MSG.Text = ErsteZeile & vbCrLf & ZweiteZeile
            Case Else
                MSG.Text = ErsteZeile & vbCrLf & ZweiteZeile & vbCrLf & DritteZeile
        End Select
        Me.BackColor = RahmenFarbe
        Me.Height = MSG.Height + Padding.Top + Padding.Bottom
        Me.Width = MSG.Width + Padding.Left + Padding.Right

        MSG.Top = Padding.Top : MSG.Left = Padding.Left
        If VonFormObjekt IsNot Nothing Then
            Y = VonFormObjekt.Top + VonFormObjekt.Height / 2 - MSG.Height / 2
            X = VonFormObjekt.Left + VonFormObjekt.Width / 2 - MSG.Width / 2
        End If
        Me.Show()
    End Sub
    Sub Schliesen()
        Me.Close()
    End Sub
End Class
End Namespace
