' Part of a form that fills grid L2 with header columns, handles its menu commands and checks the
' length typed into L3 against the selected grid row. The menu handlers either call Erstellen with
' an index 0 to 2, or store a checked state in Reg under Key and then call Fenster.Anpassen with
' 4, or minimize, open help or close the form. The flag aktuall is shared state: TabKopf and the
' minimize handler clear it for the length of their work, and mnuTsErw only stores its setting
' while it is True.
Namespace ZendeRo_Win_25
Partial Public Class ZylinderUndFlachkopfschrauben
    Inherits System.Windows.Forms.Form

#Region "Var"
#End Region

    ''' <summary>
    ''' Rebuilds the columns of L2 from up to sixteen header texts, each used as both column name
    ''' and header text; an empty text adds no column. Every added column is made not sortable.
    ''' aktuall is saved and cleared during the rebuild, then set back to its earlier value, not
    ''' forced to True.
    ''' </summary>
    Private Sub TabKopf(ByVal W1 As String, ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String, ByVal W6 As String, ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String, ByVal W11 As String, ByVal W12 As String, ByVal W13 As String, ByVal W14 As String, ByVal W15 As String, ByVal W16 As String)
        Dim a As Boolean = aktuall
        aktuall = False
        With L2.Columns
            .Clear()
            If W1 <> "" Then
                .Add(W1, W1)
                .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W2 <> "" Then
                .Add(W2, W2)
                .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W3 <> "" Then
                .Add(W3, W3)
                .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W4 <> "" Then
                .Add(W4, W4)
                .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W5 <> "" Then
                .Add(W5, W5)
                .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W6 <> "" Then
                .Add(W6, W6)
                .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W7 <> "" Then
                .Add(W7, W7)
                .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W8 <> "" Then
                .Add(W8, W8)
                .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W9 <> "" Then
                .Add(W9, W9)
                .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W10 <> "" Then
                .Add(W10, W10)
                .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W11 <> "" Then
                .Add(W11, W11)
                .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W12 <> "" Then
                .Add(W12, W12)
                .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W13 <> "" Then
                .Add(W13, W13)
                .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W14 <> "" Then
                .Add(W14, W14)
                .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W15 <> "" Then
                .Add(W15, W15)
                .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W16 <> "" Then
                .Add(W16, W16)
                .Item(15).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
        End With
        aktuall = a
    End Sub

    Private Sub mnuTsOK0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK0.Click
        Erstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub

    ''' <summary>
    ''' Runs only while aktuall is True, so a change to the checked state made while the flag is
    ''' cleared is neither stored nor applied to the window.
    ''' </summary>
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub

    ''' <summary>
    ''' Unlike mnuTsErw, this handler does not check aktuall, so it stores and applies the setting
    ''' every time it runs.
    ''' </summary>
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    ''' <summary>
    ''' aktuall is False only while the window is minimized; afterwards it is set to True, whatever
    ''' it was before.
    ''' </summary>
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("zylinderschrauben.htm")
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Needs at least one selected row in L2. Cells 4 and 5 of that row give the allowed minimum
    ''' and maximum, and both limits count as valid. With a minimum of 10 and a maximum of 60, an
    ''' entry of 8 turns L3T red with a tooltip of Sp.Fe(9) and 10. An entry of 70 shows Sp.Fe(10)
    ''' and 60. Entries from 10 to 60 restore the grey background and turn the tooltip off.
    ''' </summary>
    Private Sub LängenPrüfen()
        Dim l3Wert As Double = Fu.StringInDouble(Me.L3.Text)
        Dim l0 As Double = CDbl(L2.SelectedRows(0).Cells(4).Value)
        Dim l1 As Double = CDbl(L2.SelectedRows(0).Cells(5).Value)

        ' The ranges are tested in order, so a value below l0 is always reported as too small,
        ' even when l1 is smaller than l0.
        Select Case l3Wert
            Case Is < l0
                L3T.BackColor = Color.Red
                TT.Active = True
                TT.SetToolTip(Me.L3, Sp.Fe(9) & " " & l0.ToString)
            Case Is > l1
                L3T.BackColor = Color.Red
                TT.Active = True
                TT.SetToolTip(Me.L3, Sp.Fe(10) & " " & l1.ToString)
            Case Else
                L3T.BackColor = Color.FromArgb(230, 230, 230)
                TT.Active = False
        End Select
    End Sub

End Class
End Namespace
