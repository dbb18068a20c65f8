' Sets up the column headers of the grid L2 and checks a length entered in L3 against that grid's
' limits. TabKopf replaces all columns with the non-empty header texts it is given. LängenPrüfen
' reads minimum and maximum from cells 1 and 2 of the selected grid row, then colours L3T and sets
' the hint on L3.
Namespace ZendeRo_Win_25
Partial Public Class Bolzen
    Inherits System.Windows.Forms.Form

#Region "Funktionen"

    Private Sub TabKopf(W1 As String, W2 As String, W3 As String, W4 As String, W5 As String, W6 As String, W7 As String, W8 As String, W9 As String,
                        W10 As String, W11 As String, W12 As String, W13 As String, W14 As String, W15 As String)
        ' The aktuall flag is saved and cleared while the columns are rebuilt, then restored at
        ' the end, so whatever the flag gates stays off during the rebuild.
        Dim xaktuall = aktuall
        aktuall = False
        With L2.Columns
            .Clear()

            ' Empty or Nothing headers are skipped, since VB compares Nothing equal to "". The
            ' remaining columns move up to close the gap: with W3 empty, W4 becomes the third
            ' column.
            If W1 <> "" Then
                .Add(W1, W1)
                ' Index 0 is right here because Clear has just emptied the collection.
                .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W2 <> "" Then
                .Add(W2, W2)
                ' The column just added is always the last one, so it is found through Count - 1.
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W3 <> "" Then
                .Add(W3, W3)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W4 <> "" Then
                .Add(W4, W4)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W5 <> "" Then
                .Add(W5, W5)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W6 <> "" Then
                .Add(W6, W6)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W7 <> "" Then
                .Add(W7, W7)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W8 <> "" Then
                .Add(W8, W8)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If


            If W9 <> "" Then
                .Add(W9, W9)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If


            If W10 <> "" Then
                .Add(W10, W10)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W11 <> "" Then
                .Add(W11, W11)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W12 <> "" Then
                .Add(W12, W12)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W13 <> "" Then
                .Add(W13, W13)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W14 <> "" Then
                .Add(W14, W14)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

            If W15 <> "" Then
                .Add(W15, W15)
                .Item(.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
        End With
        aktuall = xaktuall
    End Sub

    Private Sub LängenPrüfen()
        Dim L3D As Double = Fu.StringInDouble(L3.Text)
        ' At least one row must be selected, or SelectedRows(0) throws.
        Dim Min As Double = CDbl(L2.SelectedRows(0).Cells(1).Value)
        Dim Max As Double = CDbl(L2.SelectedRows(0).Cells(2).Value)
        ' Both bounds count as valid. With Min 10 and Max 50, the values 10 and 50 reach Case
        ' Else, while 60 turns L3T red and adds " 50" to the hint.
        Select Case L3D
            Case Is < Min
                L3T.BackColor = Color.Red
                TT.Active = True
                TT.SetToolTip(L3, Sp.Fe(9) + " " + Min.ToString)
            Case Is > Max
                L3T.BackColor = Color.Red
                TT.Active = True
                TT.SetToolTip(L3, Sp.Fe(10) + " " + Max.ToString)
            Case Else
                ' In range, the normal grey returns and TT is switched off, so no stale hint
                ' remains.
                L3T.BackColor = Color.FromArgb(230, 230, 230)
                TT.Active = False
        End Select
    End Sub

#End Region

End Class
End Namespace
