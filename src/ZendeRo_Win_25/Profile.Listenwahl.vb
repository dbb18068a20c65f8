' Keeps list L1 and grid L2 on the same row index. Whichever control changes selection updates the
' other and stores the index through Reg.Schreiben. The shared aktuall flag is cleared during each
' sync, so the selection change made in code does not re-enter the other handler.
Imports ZendeRo_Win_25.Leer

Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits System.Windows.Forms.Form

    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.DoubleClick
        Erstellen(0)
    End Sub

    Private Sub L2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If aktuall = True AndAlso L2.SelectedRows.Count > 0 Then

            aktuall = False

            Dim I As Integer = L2.SelectedRows(0).Index
            Dim L As String = CStr(Reg.Lesen(Key, "Lkey"))
            ' The name for the stored index is the "Lkey" value left-padded and cut to four
            ' characters, then trimmed, so "AB" gives "AB" and "ABCDEF" gives "ABCD".
            Dim LSch As String = L.PadLeft(4).Substring(0, 4).Trim

            L1.SelectedIndex = I

            Reg.Schreiben(Key, LSch, I)

            aktuall = True

        End If
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        If aktuall = True Then

            aktuall = False

            Dim I As Integer = L1.SelectedIndex
            Dim L As String = CStr(Reg.Lesen(Key, "Lkey"))
            Dim LSch As String = L.PadLeft(4).Substring(0, 4).Trim

            ' The list index must be a valid row of L2. The row is both selected and scrolled to
            ' the top of the view.
            L2.Rows(I).Selected = True
            L2.FirstDisplayedScrollingRowIndex = I

            Reg.Schreiben(Key, LSch, I)

            aktuall = True

        End If
    End Sub
End Class
End Namespace
