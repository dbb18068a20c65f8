Namespace ZendeRo_Win_25
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the series list SVL under "SVL": one row per series, rows separated by "♪" and the
    ''' cells Bezeichnung, Pfad and SNgewählt by "|", the same layout as the program's built-in
    ''' tables. An empty list stores "". A pending cell edit is committed first.
    ''' </summary>
    Public Sub SVL_EinträgeSichern()
        Dim Zeilen As New List(Of String)
        SVL.EndEdit()
        For Each Zeile As DataGridViewRow In SVL.Rows
            Zeilen.Add(CStr(Zeile.Cells("SVL_Bezeichnung").Value) & "|" & CStr(Zeile.Cells("SVL_Pfad").Value) & "|" & CStr(Zeile.Cells("SVL_SNgewählt").Value))
        Next
        Reg.Schreiben(Key, "SVL", String.Join("♪", Zeilen))
    End Sub

    ''' <summary>
    ''' Adds the library folder Pfad, as the online library has just filled it, to the series list
    ''' and selects its row. The series takes the folder's name; no page is chosen yet. A folder
    ''' already in the list (compared without regard to case) is only selected again, and an empty
    ''' Pfad, left when no folder was fetched, adds nothing. The list is stored by the caller of
    ''' the library, StartOnlineBibliothek, once the library is closed.
    ''' Example: "D:\Block\Hydraulik" adds the series "Hydraulik".
    ''' </summary>
    Public Sub SVL_Hinzu(Pfad As String)
        Dim n As Integer
        If Pfad = "" Then Exit Sub
        For n = 0 To SVL.Rows.Count - 1
            If String.Equals(CStr(SVL.Rows(n).Cells("SVL_Pfad").Value), Pfad, StringComparison.OrdinalIgnoreCase) Then
                SVL.Rows(n).Selected = True
                Exit Sub
            End If
        Next
        ' Filled before it is added: Mono raises SelectionChanged inside Rows.Add.
        Dim Zeile As New DataGridViewRow
        Zeile.CreateCells(SVL, Pfad.Substring(Math.Max(InStrRev(Pfad, "\"), InStrRev(Pfad, "/"))), Pfad, "")
        n = SVL.Rows.Add(Zeile)
        SVL.Rows(n).Selected = True
    End Sub

End Class
End Namespace
