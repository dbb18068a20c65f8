' Lets the user pick a screw standard, thread type and view from a tree list, and keeps that
' choice in Reg under Key. Form_Load registers defaults, parses the stored "Wahl" string into
' AkWahl, sets the thread radio buttons and fills the list while aktuall is False, so change
' handlers ignore these steps. Form_Shown then refreshes the display and sets aktuall True.
' Selecting a node either changes the current record's view or switches to the record that matches
' the node's standard and the checked thread type. Closing writes AkWahl back in the same string
' format.
Namespace ZendeRo_Win_25
Partial Public Class ZylinderUndFlachkopfschrauben
    Inherits Form
#Region "Fensterelemente"

#End Region
    ''' <summary>
    ''' Every value this form reads or writes through Reg is stored under this key, and
    ''' Fenster.GrößeSichern and Fenster.Anpassen receive it too.
    ''' </summary>
    Public Const Key As String = "M_SI"
#Region "Vorladen"
    Private Sub Form_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 370)
        Reg.Vorgabe(Key, "Wmax", 800)
        Reg.Vorgabe(Key, "Hmin", 416)
        Reg.Vorgabe(Key, "Hmax", 635)
        'Name, GewindeArtNr, AnsichsNr, Datensatznummer der Indexdatenliste, Datensatznummer der Indexlägenliste. 
        Reg.Vorgabe(Key, "Wahl", "0♪ISO4762|1|1|8|13♪ISO4762|2|1|0|13♪DIN6912|1|2|3|7♪DIN6912|2|1|0|7♪ISO14580|1|2|4|9♪ISO14580|2|1|0|9♪ISO1207|1|2|12|15♪ISO1207|2|1|0|15♪ISO1580|1|2|6|14♪ISO1580|2|2|0|14♪DIN84B|1|1|12|19♪DIN84B|2|1|0|15♪DIN85B|1|4|5|18♪DIN85B|2|4|0|14")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        ' Must run before WahlAselect, which indexes AkWahl.Daten with AKDatenSatz.
        WahlvonRegLes()
        WahlAselect()
        ' With aktuall False, the handlers for the tree, checkboxes, move and resize return at
        ' once while ListeEinlesen fills the list and the checkboxes are set. It becomes True only
        ' in Form_Shown.
        aktuall = False
        ListeEinlesen()
        Text = Sp.SI(0) + Definitionen.Programm.Überschrift
        mM.Text = Sp.A(1)
        vZ.Text = Sp.A(0)
        mG.Text = Sp.A(3)
        L1T.Text = Sp.SI(1)
        L3T.Text = "L"
        Visible = False
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            mnuTsOK0.ToolTipText = "Fügt die gewählte Schraube ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte Schraube mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte Schraube."
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

            TT.SetToolTip(GW_1, Sp.A(16))
            TT.SetToolTip(GW_2, Sp.A(17))
        Else
            ControlBox = False
            TT.Active = False
        End If
        mM.Checked = Reg.Lesen("O_EI", "mM")
        vZ.Checked = Reg.Lesen("O_EI", "vZ")
        mG.Checked = Reg.Lesen("O_EI", "mG")
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        mnuTS.Cursor = Cursors.Hand
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, True)
        Fenster.Anpassen(Me, Key, 4)
    End Sub
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BrowserAnzeige()
        L.Select()
        AnzeigeAK()
        LängenPrüfen()
        aktuall = True
    End Sub
    Private Sub Closed_Form(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        WahlInRegSch()
    End Sub
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While mnuTsFix is checked, ESC leaves the window open.
        If mnuTsFix.Checked Then Exit Sub
        Me.Close()
    End Sub
    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Call Fu.HilfeDateiStart("zylinderschrauben.htm")
    End Sub
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub
    Private Sub mM_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "mM", mM.Checked)
    End Sub

    Private Sub vZ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "vZ", vZ.Checked)
    End Sub

    Private Sub mG_CheckedChanged(sender As Object, e As EventArgs) Handles mG.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben("O_EI", "mG", mG.Checked)
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall = False Then Exit Sub
        Fenster.Schieben(Me)
    End Sub

    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall = False Then Exit Sub
        Fenster.GrößeSichern(Me, Key)
    End Sub
    Private Sub Scheiben_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall = False Then Exit Sub
        Fenster.GrößeSichern(Me, Key)
    End Sub
    Private Sub WahlvonRegLes()
        Dim ListTeil As Array
        ' The default string splits into 15 parts: the index and 14 records. ReDim to Length - 2
        ' therefore gives Daten indices 0 to 13.
        Dim ListWahl As Array = Reg.Lesen(Key, "Wahl").ToString.Split("♪"c)
        AkWahl.AKDatenSatz = ListWahl(0)
        ReDim AkWahl.Daten(ListWahl.Length - 2)
        ' Starts at 1 to skip the index part, so part z fills record z - 1.
        For z As Int16 = 1 To ListWahl.Length - 1
            ListTeil = ListWahl(z).ToString.Split("|"c)
            AkWahl.Daten(z - 1).Normnamen = ListTeil(0)
            AkWahl.Daten(z - 1).GewindeartNr = ListTeil(1)
            AkWahl.Daten(z - 1).AnsichsNr = ListTeil(2)
            AkWahl.Daten(z - 1).Indexdatenliste = ListTeil(3)
            AkWahl.Daten(z - 1).Indexlägenliste = ListTeil(4)
        Next
    End Sub
    Private Sub WahlInRegSch()
        Dim x As Int16, Wert As String
        ' Reverse of WahlvonRegLes. Every record is closed with ♪, and TrimEnd drops the last one,
        ' so the next load reads back the same records.
        Wert = AkWahl.AKDatenSatz.ToString & "♪"
        For x = 0 To AkWahl.Daten.Length - 1
            Wert &= AkWahl.Daten(x).Normnamen & "|"
            Wert &= AkWahl.Daten(x).GewindeartNr & "|"
            Wert &= AkWahl.Daten(x).AnsichsNr & "|"
            Wert &= AkWahl.Daten(x).Indexdatenliste & "|"
            Wert &= AkWahl.Daten(x).Indexlägenliste & "♪"
        Next
        Call Reg.Schreiben(Key, "Wahl", Wert.TrimEnd("♪"c))
    End Sub
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 35, BrowserMGT, False)
        BrowserAnzeige()
    End Sub

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If aktuall = False Then Exit Sub
        Dim Auswahl As TreeNode = e.Node, Angezeigter_Name As Array, Lauf As Int16, GewindeartNr As Int16

        ' Node names are split at "_". Part 0 is compared with Normnamen and part 1 becomes
        ' AnsichsNr, so "DIN6912_2" sets view 2.
        Angezeigter_Name = Auswahl.Name.Split("_"c)

        ' Same standard as the current record, so only the view changes and the list is not
        ' reloaded.
        If Angezeigter_Name(0) = Me.AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen Then
            Me.AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = Angezeigter_Name(1)
            WahlAselect()
        Else
            ' Select Case True takes the first checked radio button. If neither is checked,
            ' GewindeartNr stays 0 and no record matches in the loop.
            Select Case True
                Case GW_1.Checked = True : GewindeartNr = 1
                Case GW_2.Checked = True : GewindeartNr = 2
            End Select

            ' The first record with the same standard and thread type becomes current. If none
            ' matches, AKDatenSatz keeps its old value and the view below is written into that
            ' record.
            For Lauf = 0 To Me.AkWahl.Daten.Length - 1
                If Angezeigter_Name(0) = Me.AkWahl.Daten(Lauf).Normnamen Then
                    If GewindeartNr = AkWahl.Daten(Lauf).GewindeartNr Then
                        AkWahl.AKDatenSatz = Lauf
                        Exit For
                    End If
                End If
            Next

            Me.AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = Angezeigter_Name(1)
            WahlAselect()
            ' The list is refilled with aktuall False, so node selections during the refill do not
            ' re-enter this handler.
            aktuall = False
            ListeEinlesen()
            aktuall = True
        End If
        ' Both branches end by refreshing the display and checking lengths for the record that is
        ' now current.
        AnzeigeAK()
        LängenPrüfen()
    End Sub
#End Region
    ''' <summary>
    ''' Checks the radio button for the current record's thread type. Any value other than 1 or 2
    ''' leaves both buttons as they were.
    ''' </summary>
    Private Sub WahlAselect()
        Select Case Me.AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case = 1 : GW_1.Checked = True
            Case = 2 : GW_2.Checked = True
        End Select
    End Sub

    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        Dim AnsichtsNr As String
        AnsichtsNr = Me.AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
        ' A current view number of "0" blocks Erstellen. Otherwise Erstellen is called with 0.
        If AnsichtsNr = "0" Then Exit Sub
        Call Erstellen(0)
    End Sub
End Class
End Namespace
