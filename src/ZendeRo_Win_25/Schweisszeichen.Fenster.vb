' Drives a Windows Forms dialog for choosing weld symbols. On load it seeds and reads its settings
' through Reg under Key, fills the captions, tooltips and symbol lists, and restores the last
' chosen page. The field aktuall gates the change handlers, so values put into controls during
' load or by EingabeSyncron are not written back; Load sets it True only as its last step. The
' page index stored as "Wahl" is shared state: WahlAktive writes it and decides which input panels
' are shown, and the option handlers read it to know which preview to redraw.
Option Strict Off
Option Explicit On
Namespace ZendeRo_Win_25
Partial Friend Class Schweisszeichen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' L0 to L5 are filled by ListeTextEinlesen, and L0 and L3 get the prefixed variants. With
    ''' tooltips on, the pairs L0/L3, L1/L4 and L2/L5 share the same tip texts.
    ''' </summary>
    Public WithEvents L5 As System.Windows.Forms.ComboBox
    Public WithEvents L4 As System.Windows.Forms.ComboBox
    Public WithEvents L3 As System.Windows.Forms.ComboBox
    Public WithEvents L0 As System.Windows.Forms.ComboBox
    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Public WithEvents L2 As System.Windows.Forms.ComboBox
    Public WithEvents OP_7 As System.Windows.Forms.CheckBox
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton

    Private Sub Schweisszeichen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' User settings go through Vorgabe, while the size limits below go through Schreiben. So
        ' Wmin, Wmax, Hmin and Hmax are rewritten with these fixed values on every load. With Hmin
        ' equal to Hmax, the stored height range is the single value 440.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 382)
        Reg.Schreiben(Key, "Wmax", 700)
        Reg.Schreiben(Key, "Hmin", 440)
        Reg.Schreiben(Key, "Hmax", 440)
        Reg.Vorgabe(Key, "Wahl", 0)
        Reg.Vorgabe(Key, "EIN_0", 2.0R)
        Reg.Vorgabe(Key, "EIN_1", 2.0R)
        Reg.Vorgabe(Key, "EIN_2", 0.5R)
        Reg.Vorgabe(Key, "OP0", False)
        Reg.Vorgabe(Key, "OP1", False)
        Reg.Vorgabe(Key, "OP2", False)
        Reg.Vorgabe(Key, "OP5", False)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Text = Sp.Schw(0) & Definitionen.Programm.Überschrift
        EingabeText_0.Text = Sp.Schw(6)
        EingabeText_1.Text = Sp.Schw(7)
        EingabeText_2.Text = Sp.Schw(19)
        OP_5.Text = Sp.Schw(21)
        Visible = False
        ' A global flag under "O_EI" decides whether tooltips and the title-bar control box are
        ' shown. When it is off, both are switched off here.
        Dim s As Boolean = Reg.Lesen("O_EI", "mTT")
        If s Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(L0, Sp.Schw(26))
            TT.SetToolTip(L1, Sp.Schw(27))
            TT.SetToolTip(L2, Sp.Schw(28))
            TT.SetToolTip(L3, Sp.Schw(26))
            TT.SetToolTip(L4, Sp.Schw(27))
            TT.SetToolTip(L5, Sp.Schw(28))
            Wahl1.ToolTipText = Sp.Schw(2)
            Wahl2.ToolTipText = Sp.Schw(3)
            Wahl3.ToolTipText = Sp.Schw(4)
            Wahl4.ToolTipText = Sp.Schw(5)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsOK0.ToolTipText = "Fügt das gewählte Schweißzeichen ein."
            mnuTsOK1.ToolTipText = "Fügt das gewählte Schweißzeichen mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch das gewählte Schweißzeichen."
            mnuTMassStab.ToolTipText = Sp.Mass(7) & vbCrLf & Sp.Mass(8)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuTsErw.ToolTipText = Sp.A(25)
        Else
            ControlBox = False
            TT.Active = False
        End If
        ' Load sets aktuall True only at its end, so while it is still False these assignments do
        ' not trigger the registry writes in the change handlers.
        Eingabe_0.Value = Reg.Lesen(Key, "Ein_0")
        Eingabe_1.Value = Reg.Lesen(Key, "Ein_1")
        Eingabe_2.Value = Reg.Lesen(Key, "Ein_2")
        OP_1.Checked = Reg.Lesen(Key, "OP1")
        OP_2.Checked = Reg.Lesen(Key, "OP2")
        OP_5.Checked = Reg.Lesen(Key, "OP5")
        ' Setting W.SelectedIndex raises SelectedIndexChanged, which reaches WahlAktive only when
        ' aktuall is True.
        W.SelectedIndex = Reg.Lesen(Key, "Wahl")
        Call SonstigeSchweissZeichenLaden()
        Call PunktUndLinenSchweissZeichenLaden()
        Call SeitenansichtIlustriertZeichenLaden()
        Call DraufsichtIlustriertZeichenLaden()
        mnuTS.Cursor = System.Windows.Forms.Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        SC = Fu.MassStab(mnuTMassStab)
        Call Fenster.Anpassen(Me, Key, 1)
        ' From here on, control changes are persisted and window moves are passed to
        ' Fenster.Schieben.
        aktuall = True
    End Sub
    Private Sub Schweisszeichen_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("schweisszeichen.htm")
    End Sub
    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' When the toolbar's fix option is checked, ESC leaves the dialog open.
        If mnuTsFix.Checked = False Then Me.Close()
    End Sub
    Private Sub Form_Move(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Move
        If aktuall = True Then Fenster.Schieben(Me)
    End Sub
    Private Sub InfoBild_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub
    Private Sub Eingabe_0_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_0.ValueChanged
        If aktuall = True Then
            ' Each numeric input is stored as soon as it changes, but only after loading has
            ' finished.
            Reg.Schreiben(Key, "EIN_0", Eingabe_0.Value)
        End If
    End Sub
    Private Sub Eingabe_1_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_1.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "EIN_1", Eingabe_1.Value)
        End If
    End Sub
    Private Sub Eingabe_2_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Eingabe_2.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "EIN_2", Eingabe_2.Value)
        End If
    End Sub

    Private Sub OP_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OP_1.CheckedChanged
        If aktuall = True Then
            ' CInt turns True into -1 and False into 0, so OP1 is stored as a number while OP2 and
            ' OP5 are stored as Boolean.
            Reg.Schreiben(Key, "OP1", CInt(OP_1.Checked))
            ' Only the preview of the current page is redrawn: SonstigesBild for page 0 and W2 for
            ' page 1. Other pages get no redraw.
            Select Case Reg.Lesen(Key, "Wahl")
                Case 0
                    SonstigesBild.Refresh()
                Case 1
                    W2.Refresh()
            End Select
        End If
    End Sub

    Private Sub OP_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OP_2.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "OP2", OP_2.Checked)
            Select Case Reg.Lesen(Key, "Wahl")
                Case 0
                    SonstigesBild.Refresh()
                Case 1
                    W2.Refresh()
            End Select
        End If
    End Sub

    Private Sub OP_5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OP_5.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "OP5", OP_5.Checked)
            Select Case Reg.Lesen(Key, "Wahl")
                Case 0
                    SonstigesBild.Refresh()
                Case 1
                    W2.Refresh()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fills a combo box from a pipe-separated string, always starting with an empty entry. For L0
    ''' and L3 the whole word list is repeated with the prefixes "", "a", "s" and "z". For example,
    ''' "3|4" gives the items "", 3, 4, a3, a4, s3, s4, z3, z4, which is 1 + 4n items for n words;
    ''' other lists get 1 + n items. ListenObjekt is late bound, which relies on Option Strict Off.
    ''' </summary>
    Private Sub ListeTextEinlesen(ListenString As String, ByVal ListenObjekt As Object)
        Dim ii As Short
        Dim jj As Short
        Dim addendArray() As String
        If (ListenObjekt.Name = "L0") Or (ListenObjekt.Name = "L3") Then
            addendArray = New String() {"", "a", "s", "z"}
        Else
            addendArray = New String() {""}
        End If

        ListenObjekt.Items.Clear()
        Dim words() As String = ListenString.Split(CChar("|"))
        ListenObjekt.items.add("")
        For ii = 0 To addendArray.Length - 1
            For jj = 0 To words.Length - 1
                ListenObjekt.items.add(addendArray(ii) & words(jj))
            Next jj
        Next ii
    End Sub

    ''' <summary>
    ''' Copies the text of the list belonging to the current page into L0, L6, L8 and L9, so all
    ''' pages show the same value. aktuall is cleared meanwhile so the resulting change events do
    ''' not write to the registry, and its previous value is restored at the end.
    ''' </summary>
    Private Sub EingabeSyncron()
        Dim Merker, Wert As String
        Dim schreibschutzAlt As Boolean = aktuall
        aktuall = False
        Select Case Reg.Lesen(Key, "Wahl")
            Case 0
                Wert = L0.Text
            Case 1
                Wert = L6.Text
            Case 2
                Wert = L8.Text
            Case 3
                Wert = L9.Text
                ' Page 3 also writes a size text to L1 in the form AxB(C), built from Eingabe_6,
                ' Eingabe_7 and Eingabe_8, each passed through NachkommaNulLentf with 2.
                Merker = NachkommaNulLentf(Eingabe_6.Value, 2) & "x" & NachkommaNulLentf(Eingabe_7.Value, 2) & "(" & NachkommaNulLentf(Eingabe_8.Value, 2) & ")"

                Select Case Int(Reg.Lesen(Key, "WahlG"))
                    Case 2, 5, 8
                        L1.Text = Merker
                    Case Else
                        L1.Text = Merker
                End Select
                GoTo Ende
            Case Else
                ' An unknown page yields 0, which Option Strict Off converts to the text "0" for
                ' all four lists.
                Wert = 0
        End Select
Ende:
        L0.Text = Wert
        L6.Text = Wert
        L8.Text = Wert
        L9.Text = Wert
        aktuall = schreibschutzAlt
    End Sub

    Private Sub Wahl_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles W.SelectedIndexChanged
        ' Page changes made while aktuall is False, as during loading, are ignored here.
        If aktuall = True Then
            Call WahlAktive(W.SelectedIndex)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Wahl_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles W.DoubleClick
        Call WahlStart(0)
    End Sub

    ''' <summary>
    ''' Switches the dialog to page Nr, from 0 to 3. All four toolbar buttons are first reset to
    ''' their even, unselected image index, and the chosen one then gets the next odd index; for
    ''' example, page 2 moves Wahl3 from 4 to 5.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        Wahl1.ImageIndex = 0
        Wahl2.ImageIndex = 2
        Wahl3.ImageIndex = 4
        Wahl4.ImageIndex = 6
        ' Aktiv maps to the panels in this order: Wahl3Eingabe, Wahl12Eingabe, OptionenPanel,
        ' Wahl4Eingabe. For an Nr outside 0 to 3 all entries stay False, so every panel is hidden,
        ' yet Nr is still stored.
        Dim Aktiv(3) As Boolean
        Select Case Nr
            Case 0
                Aktiv(0) = False
                Aktiv(1) = True
                Aktiv(2) = True
                Aktiv(3) = False
                Fu.BildAnzeigen("Schweiss_W1.wmf", InfoBild, True, False)
                InfoBild.Height = 160
                Wahl1.ImageIndex = 1
                OP_1.Visible = True
                OP_2.Visible = True
                ' Replacing a block in the drawing is enabled only on pages 2 and 3.
                mnuTsOk2.Enabled = False
            Case 1
                Aktiv(0) = False
                Aktiv(1) = True
                Aktiv(2) = True
                Aktiv(3) = False
                Fu.BildAnzeigen("Schweiss_W2.wmf", InfoBild, True, False)
                InfoBild.Height = 160
                Wahl2.ImageIndex = 3
                ' OP_1 and OP_2 are hidden on page 1 but keep their state on pages 2 and 3, where
                ' OptionenPanel is hidden instead.
                OP_1.Visible = False
                OP_2.Visible = False
                mnuTsOk2.Enabled = False
            Case 2
                Aktiv(0) = True
                Aktiv(1) = False
                Aktiv(2) = False
                Aktiv(3) = False
                Fu.BildAnzeigen("Schweiss_W3.wmf", InfoBild, True, False)
                InfoBild.Height = 270
                Wahl3.ImageIndex = 5
                mnuTsOk2.Enabled = True
            Case 3
                Aktiv(0) = False
                Aktiv(1) = False
                Aktiv(2) = False
                Aktiv(3) = True
                Fu.BildAnzeigen("Schweiss_W4.wmf", InfoBild, True, False)
                InfoBild.Height = 300
                Wahl4.ImageIndex = 7
                mnuTsOk2.Enabled = True
        End Select
        Wahl3Eingabe.Visible = Aktiv(0)
        Wahl12Eingabe.Visible = Aktiv(1)
        OptionenPanel.Visible = Aktiv(2)
        Wahl4Eingabe.Visible = Aktiv(3)
        ' EingabeSyncron and the option handlers read this stored page back.
        Reg.Schreiben(Key, "Wahl", Nr)
    End Sub

End Class
End Namespace
