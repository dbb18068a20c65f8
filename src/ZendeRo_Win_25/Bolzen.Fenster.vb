Namespace ZendeRo_Win_25
Partial Public Class Bolzen

    ''' <summary>
    ''' Vorgaben schreiben und das Fenster füllen. "Wahl" hält den gewählten Datensatz und je Norm
    ''' Normnamen|AnsichsNr|PosListe|PosLänge, getrennt durch "♪". PosListe muss unter der
    ''' Zeilenzahl der Norm bleiben (ISO8735 hat 6), PosLänge unter der Zahl ihrer Längen.
    ''' </summary>
    Private Sub Bolzen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ListeWahlK01, ListeWahlK02 As Array

        ' Each setting below is read back later in this method or in the handlers under the same
        ' Key, except "mM" and "vZ", which are read from the "O_EI" section.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 365)
        Reg.Vorgabe(Key, "Wmax", 530)
        Reg.Vorgabe(Key, "Hmin", 505)
        Reg.Vorgabe(Key, "Hmax", 505)
        ' The leading "0" makes ISO2338A the current record, and all eleven records start on view
        ' 1. For ISO2338A, PosListe 5 is its sixth row, diameter 2,0, and PosLänge 10 is the
        ' eleventh sp1 entry, length 18. ISO8735 stores row 3 because it has only six rows.
        Reg.Vorgabe(Key, "Wahl", "0♪ISO2338A|1|5|10♪ISO2338B|1|5|10♪ISO2338C|1|5|10♪ISO2340A|1|5|10♪ISO2340B|1|5|10♪ISO2341A|1|5|10♪ISO2341B|1|5|10♪ISO8734|1|5|10♪ISO8735|1|3|10♪ISO2340ME|1|5|10♪ISO2341ME|1|5|10")
        Reg.Vorgabe(Key, "ME_F", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' The first split element is the record index, and each later element is one standard. The
        ' default therefore gives 12 parts, so Daten is sized with an upper bound of 10, holding
        ' 11 records.
        ListeWahlK01 = Reg.Lesen(Key, "Wahl").ToString.Split(New Char() {"♪"c})
        ' This value indexes Daten in every handler, so it must be below the record count.
        AkWahl.PosDatenSatz = ListeWahlK01(0)
        ReDim AkWahl.Daten(ListeWahlK01.Length - 2)
        ' Record i01 fills slot i01 - 1. Every record needs four "|" fields, or reading
        ' ListeWahlK02(3) throws.
        For i01 As Short = 1 To ListeWahlK01.Length - 1
            ListeWahlK02 = ListeWahlK01(i01).ToString.Split(New Char() {"|"c})
            With AkWahl.Daten(i01 - 1)
                .Normnamen = ListeWahlK02(0)
                .AnsichsNr = ListeWahlK02(1)
                .PosListe = ListeWahlK02(2)
                .PosLänge = ListeWahlK02(3)
            End With
        Next

        mM.Checked = CBool(Reg.Lesen("O_EI", "mM"))
        vZ.Checked = CBool(Reg.Lesen("O_EI", "vZ"))
        ' Any stored value other than 1 selects the 30° chamfer.
        If CInt(Reg.Lesen(Key, "ME_F")) = 1 Then ME_F45.Checked = True Else ME_F30.Checked = True

        ' While aktuall is False, the L1, L2, L3 and tree handlers ignore the selection events
        ' raised as ListeEinlesen fills the lists. Those events would otherwise overwrite the
        ' stored positions. AkWahl must be loaded before this call.
        aktuall = False
        ListeEinlesen()

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        Text = Sp.BZ(0) & Programm.Überschrift
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        Visible = False

        ' The control box is shown only when tooltips are enabled.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub Bolzen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Die Auswahl des gespeicherten Knotens läuft noch mit aktuall = False, daher wird
        ' AnzeigeAk ausdrücklich gerufen.
        BrowserAnzeige()
        L.Select()
        AnzeigeAk()
        ' From here on, moves, resizes, splitter moves and checkbox changes are saved to the
        ' registry.
        aktuall = True
    End Sub

    Private Sub Form_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Inhalt As String
        With AkWahl
            ' The string is rebuilt in the layout parsed by Bolzen_Load, for example
            ' "0♪ISO2338A|1|5|10♪ISO2338B|…".
            Inhalt = .PosDatenSatz.ToString & "♪"
            For i As Short = 0 To .Daten.Length - 1
                With .Daten(i)
                    Inhalt &= .Normnamen & "|" & .AnsichsNr & "|" & .PosListe & "|" & .PosLänge & "♪"
                End With
            Next
            ' Removing the trailing separator prevents an empty last entry on the next load. Such
            ' an entry would have no "|" fields, and reading its second field would throw.
            Reg.Schreiben(Key, "Wahl", Inhalt.TrimEnd("♪"c))
        End With
    End Sub

    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("bolzen.htm")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Window moves during loading or minimizing are not saved, because aktuall is False then.
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Bolzen_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub SplitterMoved_Resize(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub

    Private Sub mM_CheckedChanged(sender As Object, e As EventArgs) Handles mM.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub

    Private Sub vZ_CheckedChanged(sender As Object, e As EventArgs) Handles vZ.CheckedChanged
        If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub

    ''' <summary>
    ''' Fase der Kerbstifte mit Fase (ISO2340ME, ISO2341ME): ME_F 0 nimmt die Fase der Tabelle, die
    ''' mit 15° zur Achse läuft (30°), 1 die Fase 0,1 x 0,1 (45°). Zeichnen und L2 lesen ME_F.
    ''' </summary>
    Private Sub ME_F_CheckedChanged(sender As Object, e As EventArgs) Handles ME_F30.CheckedChanged, ME_F45.CheckedChanged
        ' Switching the radio buttons raises this event twice, once for the button losing its
        ' check and once for the one gaining it. Only the newly checked button passes, so the
        ' value is saved and redrawn once.
        If Not aktuall OrElse Not CType(sender, RadioButton).Checked Then Exit Sub
        ' A checked ME_F45 stores 1; a checked ME_F30 stores 0.
        Reg.Schreiben(Key, "ME_F", If(ME_F45.Checked, 1, 0))
        AnzeigeL1AK()
    End Sub

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If Not aktuall Then Exit Sub
        ' A view node key such as "ISO2340B_5" splits into the standard name and view number "5".
        ' A standard node such as "ISO2340B" gives only one part.
        Dim Teile() As String = e.Node.Name.Split("_"c)
        ' The lists are rebuilt only when the standard changes. Selecting another view of the same
        ' standard keeps its row and length.
        If Teile(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
            For i As Short = 0 To AkWahl.Daten.Length - 1
                If AkWahl.Daten(i).Normnamen = Teile(0) Then
                    AkWahl.PosDatenSatz = i
                    ' Beim Neuaufbau der Listen wird keine Zeile in den neuen Datensatz übernommen.
                    aktuall = False
                    ListeEinlesen()
                    aktuall = True
                    Exit For
                End If
            Next
        End If
        ' Clicking a standard node leaves the stored view number unchanged.
        If Teile.Length > 1 Then AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Teile(1)
        AnzeigeAk()
    End Sub

    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        ' Nur eine Ansicht wird gezeichnet; der graue 3D-Knoten (Tag "2D") nicht.
        If L.SelectedNode IsNot Nothing AndAlso L.SelectedNode.Level > 0 AndAlso L.SelectedNode.Tag Is Nothing Then Erstellen(False, 0)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While mnuTsFix is checked, ESC does not close the window.
        If Not mnuTsFix.Checked Then Close()
    End Sub

    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Erstellen(False, 0)
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(True, 1)
    End Sub

    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(False, 2)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Unlike mnuTsFix, this setting is written only once the window is fully shown.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing raises Resize. With aktuall False, GrößeSichern is skipped, so the minimized
        ' size is not stored.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("bolzen.htm")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

End Class
End Namespace
