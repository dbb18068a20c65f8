' Partial form code that loads one thread table into the grid L2 and the list G, then fits the
' form's controls and grid columns to the active menu choice. Registry values under Key link the
' steps: "GA" holds the selected table index, "GA<n>Pos" the row last used in table n, "Wahl1" the
' menu choice and "LW" which of the Lg and Ls groups is active. Choosing a table in GeWa stores
' "GA", calls GewindeEinlesen to fill LI, L2 and G, and then calls WahlAktive1, which reads
' LI.Überschrift for the headers and so must run after the list is loaded. The aktuall flag is
' cleared during the fill, and GeWa_SelectedIndexChanged acts only while it is True, so changes
' made by the fill do not re-enter that handler.
Namespace ZendeRo_Win_25
Partial Class Gewinde
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies menu choice MenüAuswahl. It ticks the matching Wahl item and saves the choice. It
    ''' enables controls by a seven-entry mask, then picks the image and headers. It hides grid
    ''' columns by an eight-entry mask chosen from the choice and the stored table index.
    ''' </summary>
    Private Sub WahlAktive1(ByVal MenüAuswahl As Short)
        Dim i, Anfangswert As Short
        ' The default mask is all False. A MenüAuswahl outside 1 to 9 matches no Case below, so
        ' every control driven by WA ends up disabled.
        Dim WA As Boolean() = {False, False, False, False, False, False, False}

        ' For 1 to 8 exactly one of Wahl1 to Wahl8 ends up checked. For 9 or any other value all
        ' eight are unchecked.
        If MenüAuswahl = 1 Then
            Wahl1.Checked = True
        Else
            Wahl1.Checked = False
        End If
        If MenüAuswahl = 2 Then
            Wahl2.Checked = True
        Else
            Wahl2.Checked = False
        End If
        If MenüAuswahl = 3 Then
            Wahl3.Checked = True
        Else
            Wahl3.Checked = False
        End If
        If MenüAuswahl = 4 Then
            Wahl4.Checked = True
        Else
            Wahl4.Checked = False
        End If
        If MenüAuswahl = 5 Then
            Wahl5.Checked = True
        Else
            Wahl5.Checked = False
        End If
        If MenüAuswahl = 6 Then
            Wahl6.Checked = True
        Else
            Wahl6.Checked = False
        End If
        If MenüAuswahl = 7 Then
            Wahl7.Checked = True
        Else
            Wahl7.Checked = False
        End If
        If MenüAuswahl = 8 Then
            Wahl8.Checked = True
        Else
            Wahl8.Checked = False
        End If

        ' The choice is stored so that GeWa_SelectedIndexChanged can replay it after a table
        ' change.
        Reg.Schreiben(Key, "Wahl1", MenüAuswahl)
        ' WA index 0 drives GLT and GlM, 1 the Lg group, 2 the Ls group, 3 SwT and Lsw, 4 mH, 5
        ' mnuTsOK1 and 6 mnuTsOk2. Choices 2, 5 and 9 share one mask, as do 1 and 3.
        Select Case MenüAuswahl
            Case 1
                WA = New Boolean() {True, True, True, True, True, True, True}
            Case 2
                WA = New Boolean() {True, False, False, False, True, True, True}
            Case 3
                WA = New Boolean() {True, True, True, True, True, True, True}
            Case 4
                WA = New Boolean() {True, True, True, True, False, True, False}
            Case 5
                WA = New Boolean() {True, False, False, False, True, True, True}
            Case 6
                WA = New Boolean() {True, False, False, False, False, True, True}
            Case 7
                WA = New Boolean() {False, False, False, False, False, True, True}
            Case 8
                WA = New Boolean() {True, False, False, False, False, True, False}
            Case 9
                WA = New Boolean() {True, False, False, False, True, True, True}
        End Select
        GLT.Enabled = WA(0)
        GLT.Enabled = WA(0)
        GlM.Enabled = WA(0)
        LgT.Enabled = WA(1)
        Lg.Enabled = WA(1)
        LgM.Enabled = WA(1)
        LsT.Enabled = WA(2)
        Ls.Enabled = WA(2)
        LsM.Enabled = WA(2)
        SwT.Enabled = WA(3)
        Lsw.Enabled = WA(3)
        mH.Enabled = WA(4)
        mnuTsOK1.Enabled = WA(5)
        mnuTsOk2.Enabled = WA(6)
        ' When the Ls group is disabled, LgT is forced on and LW is reset to 0. The LW block below
        ' therefore cannot enable the Ls controls that this choice turns off.
        If Not WA(2) Then
            LgT.Checked = True
            Reg.Schreiben(Key, "LW", 0)
        End If
        ' This runs after the mask and overrides it for Lg, LgM, Ls and LsM: the group selected by
        ' LW is enabled and the other is disabled. Example: choice 7 gives WA(1)=False, but WA(2)
        ' is also False, so LW becomes 0 and Lg and LgM end up enabled. An LW value other than 0
        ' or 1 leaves the mask result in place.
        Select Case Reg.Lesen(Key, "LW")
            Case 0
                Lg.Enabled = True
                LgM.Enabled = True
                Ls.Enabled = False
                LsM.Enabled = False
            Case 1
                Lg.Enabled = False
                LgM.Enabled = False
                Ls.Enabled = True
                LsM.Enabled = True
        End Select
        ' GA is the table index written by GeWa_SelectedIndexChanged. It selects the image and,
        ' together with MenüAuswahl, the column mask.
        Anfangswert = Reg.Lesen(Key, "GA")
        ' The image name is built from table and choice. For example, GA 2 and choice 5 give
        ' Gewinde_2_5.wmf.
        Fu.BildAnzeigen("Gewinde_" & Anfangswert.ToString & "_" & MenüAuswahl.ToString & ".wmf", InfoBild, True, False)
        ' Headers come from the list loaded by GewindeEinlesen, split on |. The string must not
        ' have more parts than L2 has columns, or Columns(i) fails.
        Dim Cols As String() = LI.Überschrift.Split("|")
        For i = 0 To Cols.Length - 1
            L2.Columns(i).HeaderText = Cols(i)
        Next
        '***************************************************************** Spalten ausblenden
        Select Case MenüAuswahl.ToString & "|" & Anfangswert.ToString
            ' The key is choice|table, e.g. 8|6. Choices 1, 2 and 4 share one mask for every
            ' table, and 3 and 9 share another. For choices 5, 6 and 8, tables 5 to 9 hide index 1
            ' and show index 4 instead. For choice 7, only tables 5, 8 and 9 do so.
            Case "1|0"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|1"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|2"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|3"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|4"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|5"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|6"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|7"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|8"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "1|9"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|0"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|1"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|2"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|3"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|4"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|5"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|6"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|7"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|8"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "2|9"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "3|0"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|1"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|2"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|3"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|4"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|5"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|6"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|7"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|8"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "3|9"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|0"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|1"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|2"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|3"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|4"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|5"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|6"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|7"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|8"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "9|9"
                WA = New Boolean() {True, True, False, True, False, False, False, False}
            Case "8|0"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "8|1"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "8|2"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "8|3"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "8|4"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "8|5"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "8|6"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "8|7"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "8|8"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "8|9"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "5|0"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "5|1"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "5|2"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "5|3"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "5|4"
                WA = New Boolean() {True, True, True, False, False, True, True, True}
            Case "5|5"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "5|6"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "5|7"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "5|8"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "5|9"
                WA = New Boolean() {True, False, True, False, True, True, True, True}
            Case "6|0"
                WA = New Boolean() {True, True, True, False, False, True, True, False}
            Case "6|1"
                WA = New Boolean() {True, True, True, False, False, True, True, False}
            Case "6|2"
                WA = New Boolean() {True, True, True, False, False, True, True, False}
            Case "6|3"
                WA = New Boolean() {True, True, True, False, False, True, True, False}
            Case "6|4"
                WA = New Boolean() {True, True, True, False, False, True, True, False}
            Case "6|5"
                WA = New Boolean() {True, False, True, False, True, True, True, False}
            Case "6|6"
                WA = New Boolean() {True, False, True, False, True, True, True, False}
            Case "6|7"
                WA = New Boolean() {True, False, True, False, True, True, True, False}
            Case "6|8"
                WA = New Boolean() {True, False, True, False, True, True, True, False}
            Case "6|9"
                WA = New Boolean() {True, False, True, False, True, True, True, False}
            Case "7|0"
                WA = New Boolean() {True, True, True, False, False, False, False, False}
            Case "7|1"
                WA = New Boolean() {True, True, True, False, False, False, False, False}
            Case "7|2"
                WA = New Boolean() {True, True, True, False, False, False, False, False}
            Case "7|3"
                WA = New Boolean() {True, True, True, False, False, False, False, False}
            Case "7|4"
                WA = New Boolean() {True, True, True, False, False, False, False, False}
            Case "7|6"
                WA = New Boolean() {True, True, True, False, False, False, False, False}
            Case "7|7"
                WA = New Boolean() {True, True, True, False, False, False, False, False}
            Case "7|5"
                WA = New Boolean() {True, False, True, False, True, False, False, False}
            Case "7|8"
                WA = New Boolean() {True, False, True, False, True, False, False, False}
            Case "7|9"
                WA = New Boolean() {True, False, True, False, True, False, False, False}
            Case "4|0"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|1"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|2"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|3"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|4"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|5"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|6"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|7"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|8"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            Case "4|9"
                WA = New Boolean() {True, True, False, True, False, True, True, False}
            ' Any other key, such as choice 0 or a table index above 9, shows every column.
            Case Else
                WA = New Boolean() {True, True, True, True, True, True, True, True}
        End Select
        ' Column i takes WA(i). The masks have eight entries, so L2 may have at most eight columns
        ' here. Example: key 8|6 gives {True,False,True,False,True,True,True,True}, which hides
        ' columns 1 and 3.
        For i = 0 To L2.Columns.Count - 1
            L2.Columns(i).Visible = WA(i)
        Next
    End Sub
    ''' <summary>
    ''' Acts only while aktuall is True, so selection changes made during a fill are ignored. GA is
    ''' saved first because GewindeEinlesen reads it back from the registry. WahlAktive1 runs last
    ''' because it needs the newly loaded LI and the new GA.
    ''' </summary>
    Private Sub GeWa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GeWa.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "GA", GeWa.SelectedIndex)
            GewindeEinlesen()
            WahlAktive1(Reg.Lesen(Key, "Wahl1"))
        End If
    End Sub
    Private Sub GeWa_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GeWa.MouseDoubleClick
        GewindeErstellen(0)
    End Sub
    ''' <summary>
    ''' Loads the table chosen by the stored GA into LI, rebuilds G and L2 from it, then restores
    ''' the row saved for that table. The previous aktuall value is saved first and restored at the
    ''' end, so the guard returns to whatever state the caller had.
    ''' </summary>
    Private Sub GewindeEinlesen()
        Dim Y1, X1, i As Short
        Dim S1 As String
        Dim BusyBefore As Boolean
        S1 = ""
        BusyBefore = aktuall
        aktuall = False
        i = Reg.Lesen(Key, "GA")
        ' GA maps to a GewindeListen index. GA 4 and 5 map to lists 6 and 5. GA 8 and 9 share list
        ' 9 and differ only in the name prefix below. A GA outside 0 to 9 leaves LI as it was.
        Select Case i
            Case 0
                LI = Listen.GewindeListen(1) 'ISO -M
            Case 1
                LI = Listen.GewindeListen(2) 'ISO -M
            Case 2
                LI = Listen.GewindeListen(3) 'Withworth
            Case 3
                LI = Listen.GewindeListen(4) 'PG
            Case 4
                LI = Listen.GewindeListen(6) 'US
            Case 5
                LI = Listen.GewindeListen(5)
            Case 6
                LI = Listen.GewindeListen(7)  'ROUND
            Case 7
                LI = Listen.GewindeListen(8)  'Square
            Case 8, 9
                LI = Listen.GewindeListen(9)
        End Select

        ' Auto-sizing is off while rows are added and is switched back on after the loop, so sizes
        ' are not recomputed for each added row.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        G.Items.Clear()
        L2.Rows.Clear()
        ' One entry per list item, LI.Anzahl in all. G and L2 receive the same entries in the same
        ' order, so an index into one is valid for the other.
        For X1 = 0 To LI.Anzahl - 1

            ' The name is a per-table prefix plus the value nd. For example, table 3 with nd 16
            ' gives Pg 16. Table 4 also appends a double-quote mark.
            Select Case i
                Case 0
                    S1 = "M " & LI.LG(X1).nd
                Case 1
                    S1 = "M " & LI.LG(X1).nd
                Case 2
                    S1 = "G " & LI.LG(X1).nd
                Case 3
                    S1 = "Pg " & LI.LG(X1).nd
                Case 4
                    S1 = "NPT " & LI.LG(X1).nd & """"
                Case 5
                    S1 = "TR " & LI.LG(X1).nd
                Case 6
                    S1 = "Rd " & LI.LG(X1).nd
                Case 7
                    S1 = "S " & LI.LG(X1).nd
                Case 8
                    S1 = "KS " & LI.LG(X1).nd
                Case 9
                    S1 = "KT " & LI.LG(X1).nd
            End Select

            G.Items.Add(S1)
            ' Rows.Add returns the index of the new row, which the cell assignments below use.
            Y1 = L2.Rows.Add
            L2.Rows(Y1).Cells("L1_G").Value = S1
            L2.Rows(Y1).Cells("L1_MutterAußen").Value = LI.LG(X1).MutterAußen
            L2.Rows(Y1).Cells("L1_BolzenAußen").Value = LI.LG(X1).BolzenAußen
            L2.Rows(Y1).Cells("L1_BolzenKern").Value = LI.LG(X1).BolzenKern
            L2.Rows(Y1).Cells("L1_MutterKern").Value = LI.LG(X1).MutterKern
            L2.Rows(Y1).Cells("L1_P").Value = LI.LG(X1).P
            L2.Rows(Y1).Cells("L1_W").Value = LI.LG(X1).Flankenwinkel
            ' Column a holds three times the pitch P. For example, P 1.5 gives 4.5.
            L2.Rows(Y1).Cells("L1_a").Value = LI.LG(X1).P * 3
        Next
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        ' The saved row for the current table comes from key GA<n>Pos; for example, GA 3 reads
        ' GA3Pos. The value must lie between 0 and LI.Anzahl-1, or Items and Rows fail.
        Y1 = Reg.Lesen(Key, "GA" & Reg.Lesen(Key, "GA").ToString & "Pos")
        G.Text = G.Items(Y1).ToString
        L2.Rows(Y1).Selected = True
        ' The scroll position follows G.SelectedIndex rather than Y1.
        L2.FirstDisplayedScrollingRowIndex = G.SelectedIndex
        ' Restores the guard value saved at the start.
        aktuall = BusyBefore
    End Sub
End Class
End Namespace
