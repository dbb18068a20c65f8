Namespace ZendeRo_Win_25
Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clause of mnuTsErw_Click below attaches to it. That
    ''' handler stores its Checked state under "TsErw".
    ''' </summary>
    Public WithEvents mnuTsErw As ToolStripButton
    ''' <summary>
    ''' Also WithEvents, for mnuTsFix_Click, which stores its Checked state under "TsFix".
    ''' </summary>
    Public WithEvents mnuTsFix As ToolStripButton

    ''' <summary>
    ''' Builds L2's header from up to 19 texts. Argument Wn becomes column index n-1, so 19 is the
    ''' most columns this method can create. Callers pass "" for the unused trailing arguments.
    ''' </summary>
    Private Sub TabKopf(ByVal W1 As String, ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String,
                        ByVal W6 As String, ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String,
                        ByVal W11 As String, ByVal W12 As String, ByVal W13 As String, ByVal W14 As String, ByVal W15 As String,
                        ByVal W16 As String, ByVal W17 As String, ByVal W18 As String, ByVal W19 As String)
        ' Saves the gate and clears it so handlers raised while the columns are rebuilt store
        ' nothing; it is restored below, not forced to True.
        Dim r As Boolean = aktuall
        aktuall = False

        'Spalten
        With L2.Columns
            ' Removes the previous header so repeated calls do not stack columns.
            .Clear()
            ' An empty text means no column. Item(n) addresses position n, so headers must be
            ' filled from W1 onward without gaps.
            If W1 <> "" Then
                ' The same text is given as both column name and header text, so a column can also
                ' be looked up by its header.
                .Add(W1, W1)
                ' NotSortable keeps a header click from reordering rows. Every column is
                ' right-aligned for numbers.
                .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            ' Example: TabKopf("d", "D", "B", "", ..., "") runs the blocks for W1 to W3 and skips
            ' the other 16. That leaves three right-aligned, unsortable columns at indexes 0 to 2.
            If W2 <> "" Then
                .Add(W2, W2)
                .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W3 <> "" Then
                .Add(W3, W3)
                .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W4 <> "" Then
                .Add(W4, W4)
                .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W5 <> "" Then
                .Add(W5, W5)
                .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W6 <> "" Then
                .Add(W6, W6)
                .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W7 <> "" Then
                .Add(W7, W7)
                .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W8 <> "" Then
                .Add(W8, W8)
                .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W9 <> "" Then
                .Add(W9, W9)
                .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W10 <> "" Then
                .Add(W10, W10)
                .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W11 <> "" Then
                .Add(W11, W11)
                .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W12 <> "" Then
                .Add(W12, W12)
                .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W13 <> "" Then
                .Add(W13, W13)
                .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W14 <> "" Then
                .Add(W14, W14)
                .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W15 <> "" Then
                .Add(W15, W15)
                .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W16 <> "" Then
                .Add(W16, W16)
                .Item(15).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W17 <> "" Then
                .Add(W17, W17)
                .Item(16).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W18 <> "" Then
                .Add(W18, W18)
                .Item(17).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            ' The nineteenth text fills index 18, the last position this method can create.
            If W19 <> "" Then
                .Add(W19, W19)
                .Item(18).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        End With

        ' aktuall is given back only after every Add and style change. Any event raised by those
        ' calls therefore saw it False.
        aktuall = r
    End Sub


    ''' <summary>
    ''' Each of the three buttons calls Erstellen with its own number, 0, 1 or 2. What the number
    ''' selects is decided inside Erstellen.
    ''' </summary>
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Erstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub

    ''' <summary>
    ''' Stored only while the gate is open, so setting Checked from code does not overwrite the
    ''' saved value.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' The new Checked value is written before Anpassen is called with this form, Key and 4.
        ' mnuTsFix_Click keeps the same order.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub
    ''' <summary>
    ''' Unlike TsErw, this is stored regardless of aktuall.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Closes the gate while the window state changes, then opens it again, even if it was
        ' closed before.
        aktuall = False
        ' Setting WindowState while aktuall is False means any handler that checks aktuall during
        ' the state change skips its work.
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        ' The help page name for this form is fixed here as a literal.
        Call Fu.HilfeDateiStart("walzlager.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        ' Close goes through the form's normal closing events, the same as the window's own close
        ' box.
        Close()
    End Sub


    ''' <summary>
    ''' Not guarded by Checked, so this also runs when the button is unchecked.
    ''' </summary>
    Private Sub RiKuAusf_0_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_0.CheckedChanged
        If aktuall Then
            ' Variant 0 is stored as an empty text; the other variants are stored as "Z", "2Z",
            ' "RS" and "2RS".
            Reg.Schreiben(Key, "RiKuAusf", "")
            ' In each of the five handlers AnzeigeAK is called only after the write.
            AnzeigeAK()
        End If
    End Sub
    Private Sub RiKuAusf_1_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_1.CheckedChanged
        ' CheckedChanged fires on both the button losing the selection and the one gaining it.
        ' Testing Checked lets only the newly selected variant be stored.
        If aktuall And RiKuAusf_1.Checked Then
            ' Example: switching from variant 1 to 2 raises this handler with Checked False, which
            ' stores nothing. It also raises RiKuAusf_2's handler with Checked True, which stores
            ' "2Z".
            Reg.Schreiben(Key, "RiKuAusf", "Z")
            AnzeigeAK()
        End If
    End Sub
    Private Sub RiKuAusf_2_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_2.CheckedChanged
        If aktuall And RiKuAusf_2.Checked Then
            Reg.Schreiben(Key, "RiKuAusf", "2Z")
            AnzeigeAK()
        End If
    End Sub
    Private Sub RiKuAusf_3_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_3.CheckedChanged
        If aktuall And RiKuAusf_3.Checked Then
            Reg.Schreiben(Key, "RiKuAusf", "RS")
            AnzeigeAK()
        End If
    End Sub
    Private Sub RiKuAusf_4_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_4.CheckedChanged
        If aktuall And RiKuAusf_4.Checked Then
            Reg.Schreiben(Key, "RiKuAusf", "2RS")
            AnzeigeAK()
        End If
    End Sub

End Class
End Namespace
