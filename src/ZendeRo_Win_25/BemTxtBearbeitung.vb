' Runs a dialog that applies one of 24 edits to dimension objects the user selects in a connected
' CAD session, and remembers the last choices under the settings key in Key. The load handler
' reads stored values into the controls and ends by setting aktuall, so handlers that write
' settings back stay silent until loading is done. Picking an item in the Wahl strip goes through
' WahlAktive, which stores the option number, moves the check mark and enables only the inputs
' that option uses. A double click on the strip or the OK item calls ok, which rereads that stored
' number, lets the user select objects and edits their dimension text or precision.
Imports System.ComponentModel
Imports ZendeRo_Win_25.Definitionen

Namespace ZendeRo_Win_25
Public Class BemTxtBearbeitung
    ''' <summary>
    ''' Settings key used for every value this window stores or reads through Reg; the second
    ''' argument of each call names the single value under it.
    ''' </summary>
    Public Const Key As String = "B_TB"
    ''' <summary>
    ''' Gate for the handlers that write to Reg or move the window: False while loading and while
    ''' minimizing, so changes made by code are not stored or tracked as user actions.
    ''' </summary>
    Public aktuall As Boolean
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Prepares the window from stored settings. Position, input text, list, option and check state
    ''' go through Reg.Vorgabe, while the four size limits go through Reg.Schreiben on every load,
    ''' so both limits are 312 wide and 600 high each time the form opens.
    ''' </summary>
    Private Sub BemTxtBearbeitung_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 312)
        Reg.Schreiben(Key, "Wmax", 312)
        Reg.Schreiben(Key, "Hmin", 600)
        Reg.Schreiben(Key, "Hmax", 600)
        Reg.Vorgabe(Key, "Ein", "T")
        Reg.Vorgabe(Key, "Liste", "T")
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "prüfen", True)

        Text = Sp.BT(0) & Programm.Überschrift
        prüfen.Text = Sp.BT(25)

        Visible = False

        ' One value under the separate key "O_EI" decides whether tooltips, the control box and
        ' the video item are shown; the same value is read again in WahlAktive before it sets the
        ' OK tooltip.
        If Reg.Lesen("O_EI", "mTT") Then
            Me.ControlBox = True
            TT.Active = True

            TT.SetToolTip(prüfen, Sp.BT(26))
            TT.SetToolTip(Eingabe, Sp.BT(27))

            ' Tooltip indexes are shifted: Wahl1 to Wahl12 use 2 to 13, Wahl13 uses 1, and Wahl14
            ' to Wahl24 use their own number. WahlAktive and the status lines in ok follow the
            ' same mapping.
            Wahl1.ToolTipText = Sp.BT(2)
            Wahl2.ToolTipText = Sp.BT(3)
            Wahl3.ToolTipText = Sp.BT(4)
            Wahl4.ToolTipText = Sp.BT(5)
            Wahl5.ToolTipText = Sp.BT(6)
            Wahl6.ToolTipText = Sp.BT(7)
            Wahl7.ToolTipText = Sp.BT(8)
            Wahl8.ToolTipText = Sp.BT(9)
            Wahl9.ToolTipText = Sp.BT(10)
            Wahl10.ToolTipText = Sp.BT(11)
            Wahl11.ToolTipText = Sp.BT(12)
            Wahl12.ToolTipText = Sp.BT(13)
            Wahl13.ToolTipText = Sp.BT(1)
            Wahl14.ToolTipText = Sp.BT(14)
            Wahl15.ToolTipText = Sp.BT(15)
            Wahl16.ToolTipText = Sp.BT(16)
            Wahl17.ToolTipText = Sp.BT(17)
            Wahl18.ToolTipText = Sp.BT(18)
            Wahl19.ToolTipText = Sp.BT(19)
            Wahl20.ToolTipText = Sp.BT(20)
            Wahl21.ToolTipText = Sp.BT(21)
            Wahl22.ToolTipText = Sp.BT(22)
            Wahl23.ToolTipText = Sp.BT(23)
            Wahl24.ToolTipText = Sp.BT(24)

            mnuTsFix.ToolTipText = Sp.A(26)

            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

            mnuStVideo.Visible = True
        Else
            Me.ControlBox = False

            TT.Active = False
            mnuStVideo.Visible = False
        End If

        ' The stored text and check state are loaded while aktuall is still False, so the
        ' TextChanged and CheckedChanged handlers do not write them straight back.
        Fu.ListeAdd(Eingabe, "Liste", Key)
        Eingabe.Text = Reg.Lesen(Key, "Ein")
        prüfen.Checked = Reg.Lesen(Key, "prüfen")

        Wahl.Cursor = Cursors.Hand
        ' Restores the last option. WahlAktive writes the number back, sets the check marks and
        ' enables or disables prüfen and Eingabe to match.
        WahlAktive(Reg.Lesen(Key, "Wahl"))

        mnuTS.Cursor = Cursors.Hand
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        ' Applied after the stored TsFix state is loaded into the menu item; mnuTsFix_Click
        ' repeats this call with the same arguments whenever that state changes.
        Fenster.Anpassen(Me, Key, 1)

        ' Only from here on do moves, text changes and check changes get stored.
        aktuall = True

    End Sub
    ''' <summary>
    ''' Opens the same help page as the help item of the menu strip.
    ''' </summary>
    Private Sub BemTxtBearbeitung_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("textbearbeitung.html")
    End Sub


    ''' <summary>
    ''' Window moves are only passed on while aktuall is True, so moves during loading or minimizing
    ''' are ignored.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub
    Private Sub FormClosed_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    ''' <summary>
    ''' The escape action closes the window only when the fix item is not checked; the exit item at
    ''' mnuTsAus_Click closes regardless.
    ''' </summary>
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        If Not mnuTsFix.Checked Then Close()
    End Sub
    ''' <summary>
    ''' Keeps the stored input text current on each keystroke once loading is done, so the next load
    ''' shows the last text.
    ''' </summary>
    Private Sub Eingabe_TextChanged(sender As Object, e As EventArgs) Handles Eingabe.TextChanged
        If aktuall Then Reg.Schreiben(Key, "Ein", Eingabe.Text)
    End Sub
    ''' <summary>
    ''' A double click anywhere on the option strip runs the stored option at once, the same as the
    ''' OK item.
    ''' </summary>
    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        ok()
    End Sub
    ''' <summary>
    ''' Each option item carries its number in Tag; it is converted to Short when passed to
    ''' WahlAktive.
    ''' </summary>
    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(e.ClickedItem.Tag)
    End Sub
    ''' <summary>
    ''' Stores Nr and checks exactly the item whose number equals Nr, clearing all others. A number
    ''' outside 1 to 24 clears every check mark and matches no branch of the Select below, so the
    ''' enable states stay as they were.
    ''' </summary>
    Private Sub WahlAktive(Nr As Short)
        Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
        If Nr = 8 Then Wahl8.Checked = True Else Wahl8.Checked = False
        If Nr = 9 Then Wahl9.Checked = True Else Wahl9.Checked = False
        If Nr = 10 Then Wahl10.Checked = True Else Wahl10.Checked = False
        If Nr = 11 Then Wahl11.Checked = True Else Wahl11.Checked = False
        If Nr = 12 Then Wahl12.Checked = True Else Wahl12.Checked = False
        If Nr = 13 Then Wahl13.Checked = True Else Wahl13.Checked = False
        If Nr = 14 Then Wahl14.Checked = True Else Wahl14.Checked = False
        If Nr = 15 Then Wahl15.Checked = True Else Wahl15.Checked = False
        If Nr = 16 Then Wahl16.Checked = True Else Wahl16.Checked = False
        If Nr = 17 Then Wahl17.Checked = True Else Wahl17.Checked = False
        If Nr = 18 Then Wahl18.Checked = True Else Wahl18.Checked = False
        If Nr = 19 Then Wahl19.Checked = True Else Wahl19.Checked = False
        If Nr = 20 Then Wahl20.Checked = True Else Wahl20.Checked = False
        If Nr = 21 Then Wahl21.Checked = True Else Wahl21.Checked = False
        If Nr = 22 Then Wahl22.Checked = True Else Wahl22.Checked = False
        If Nr = 23 Then Wahl23.Checked = True Else Wahl23.Checked = False
        If Nr = 24 Then Wahl24.Checked = True Else Wahl24.Checked = False

        ' This gives the OK button the same text as the selected button's tooltip.
        If Reg.Lesen("O_EI", "mTT") Then mnuTsOK.ToolTipText = Sp.BT(If(Nr <= 12, Nr + 1, If(Nr = 13, 1, Nr)))

        ' Options 1 to 3 look values up in thread lists and use prüfen to turn that lookup on or
        ' off; options 21 to 24 add user text and need Eingabe; all others use neither. For
        ' example Nr = 22 enables Eingabe and disables prüfen.
        Select Case Nr
            Case 1, 2, 3
                prüfen.Enabled = True
                Eingabe.Enabled = False
            Case 4 To 20
                prüfen.Enabled = False
                Eingabe.Enabled = False
            Case 21 To 24
                prüfen.Enabled = False
                Eingabe.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Stores the check state only after loading; the value is read as pr when ok runs.
    ''' </summary>
    Private Sub prüfen_CheckedChanged(sender As Object, e As EventArgs) Handles prüfen.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "prüfen", prüfen.Checked)
    End Sub
    ''' <summary>
    ''' Hands Video.Anzeigen the window title plus three arrays of two entries each, holding titles,
    ''' descriptions and embed markup in matching order.
    ''' </summary>
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Video.Anzeigen(Text, New String() {"PM mechanical 2D + 3D Bemaßen",
                                           "BricsCAD und PM mechanical 3D Bemaßungen erstellen"},
                                             New String() {"Erstellt normgerechte Bemaßungen ähnlich DIN 406-10 sowie DIN 406-11.",
                                           "Diese Video zeigt, wie ein man einfach mit BricsCAD und PM mechanical eine 3D-Bemaßung erstellt. Alle Bemaßungen werden automatisch auf den Bemaßungslayer gelegt."},
                                             New String() {"<iframe width=""1261"" height=""683"" src=""https://www.youtube.com/embed/nKqbZagFSLE"" title=""PM mechanical 2D + 3D Bemaßen"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>",
                                            "<iframe width=""904"" height=""723"" src=""https://www.youtube.com/embed/ktUcvCVokOA"" title=""BricsCAD und PM mechanical 3D Bemaßungen erstellen"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"})
    End Sub
    ''' <summary>
    ''' Stores the new fix state and reapplies Fenster.Anpassen so the window takes it into account;
    ''' ESC_Click also reads this state.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsOK_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOK.Click
        ok()
    End Sub
    ''' <summary>
    ''' aktuall is cleared around the minimize so the Move event it raises is not passed to
    ''' Fenster.Schieben.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("textbearbeitung.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Runs the stored option against a selection in the CAD session. Nothing happens when
    ''' CAD.Start returns False. The local Wahl is read from Reg, not from the menu, so the value
    ''' last written by WahlAktive decides; it hides the strip control of the same name inside this
    ''' method. b ends up True only where option 1 sets it and is checked at the end.
    ''' </summary>
    Private Sub ok()
        ' The check state is copied once, so all elements of one run are treated alike.
        Dim pr As Boolean = prüfen.Checked
        Dim b As Boolean = False

        If CAD.Start(True, True, Nothing) Then
            ' Called with False before the CAD work and with True after it; the two calls bracket
            ' all options.
            Fenster.EinAus(Me, False, True)

            Dim ElementAuswahl As Object

            Dim ds As Definitionen.LiGe, dl As Definitionen.LiGe
            Dim Wahl As Integer = Reg.Lesen(Key, "Wahl")
            Dim i, h, bs As Integer

            Dim s1, s2 As String
            Dim s3 As String

            ' Each branch shows a status line built from index 0 and the option's text index (same
            ' mapping as the tooltips), lets the user select objects of the listed types, and does
            ' nothing more when the selection is Nothing.
            Select Case Wahl
                ' Adds the thread prefix "M" before the measured value, where "<>" stands for the
                ' measured value in dimension text. With prüfen on, only rotated dimensions whose
                ' measurement matches a nut size in list 1, or failing that list 2, are changed;
                ' other types are left alone and do not count against alleGefunden. With prüfen
                ' off, every dimension gets the prefix.
                Case 1
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(2), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        ds = Listen.GewindeListen(1)
                        dl = Listen.GewindeListen(2)
                        Dim alleGefunden As Boolean = True
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ' b is reset for every element. After the loop it is set from
                            ' alleGefunden, which covers every checked rotated dimension.
                            b = False
                            If pr Then
                                If ElementAuswahl.item(i).EntityName = "AcDbRotatedDimension" Then
                                    Dim f1 As Integer = ds.LG.Length - 1
                                    For h = 0 To f1
                                        ' Both numbers go through the same "N1" format, so they
                                        ' match when equal to one decimal. For example a size of
                                        ' 20 gives "20.0" and a measurement of 19.98 rounds to
                                        ' "20.0", so they match; 19.94 gives "19.9" and does not.
                                        If String.Format("{0:N1}", ds.LG(h).MutterAußen) = String.Format("{0:N1}", ElementAuswahl.Item(i).Measurement) Then
                                            ElementAuswahl.item(i).TextOverride = "M<>"
                                            b = True
                                            Exit For
                                        End If
                                    Next
                                    If Not b Then
                                        Dim f2 As Integer = dl.LG.Length - 1
                                        For h = 0 To f2
                                            If String.Format("{0:N1}", dl.LG(h).MutterAußen) = String.Format("{0:N1}", ElementAuswahl.Item(i).Measurement) Then
                                                ElementAuswahl.item(i).TextOverride = "M<>"
                                                b = True
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    ' One unmatched rotated dimension makes the whole run count as
                                    ' not all found, even if later ones match.
                                    If Not b Then alleGefunden = False
                                End If
                            Else
                                ElementAuswahl.item(i).TextOverride = "M<>"
                            End If
                        Next
                        ' With prüfen off alleGefunden never changes, so b becomes True.
                        b = alleGefunden
                    End If
                ' With prüfen on, a matching rotated dimension gets a fixed text of "G", the list
                ' entry's nd value and a double quote, replacing the measured value; without a
                ' match the text stays as it was. With prüfen off, "G" is put before the measured
                ' value.
                Case 2
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(3), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        dl = Listen.GewindeListen(3)
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            If pr Then
                                If ElementAuswahl.item(i).EntityName = "AcDbRotatedDimension" Then
                                    Dim f2 As Integer = dl.LG.Length - 1
                                    For h = 0 To f2
                                        If String.Format("{0:N1}", dl.LG(h).MutterAußen) = String.Format("{0:N1}", ElementAuswahl.Item(i).Measurement) Then
                                            ElementAuswahl.item(i).TextOverride = "G" & dl.LG(h).nd & """"
                                            Exit For
                                        End If
                                    Next
                                End If
                            Else
                                ElementAuswahl.item(i).TextOverride = "G<>"
                            End If
                        Next
                    End If
                ' Same pattern as option 2 with list 4 and prefix "PG", and no closing quote.
                Case 3
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(4), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        ds = Listen.GewindeListen(4)
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            If pr Then
                                If ElementAuswahl.item(i).EntityName = "AcDbRotatedDimension" Then
                                    Dim f1 As Integer = ds.LG.Length - 1
                                    For h = 0 To f1
                                        If String.Format("{0:N1}", ds.LG(h).MutterAußen) = String.Format("{0:N1}", ElementAuswahl.Item(i).Measurement) Then
                                            ElementAuswahl.item(i).TextOverride = "PG" & ds.LG(h).nd
                                            Exit For
                                        End If
                                    Next
                                End If
                            Else
                                ElementAuswahl.item(i).TextOverride = "PG<>"
                            End If
                        Next
                    End If
                ' Puts the diameter code before the measured value and drops anything placed in
                ' front of "<>". InStr is 1-based, so for "M<>" bs is 2 and Substring(1) keeps
                ' "<>", giving "%%c<>". An empty override or one without "<>" becomes "%%c<>", and
                ' any text after "<>" is kept.
                Case 4
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(5), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            s1 = ElementAuswahl.item(i).TextOverride
                            bs = InStr(s1, "<>")
                            If bs = 0 Then
                                ElementAuswahl.item(i).TextOverride = "%%c<>"
                            Else
                                s1 = s1.Substring(bs - 1)
                                ElementAuswahl.item(i).TextOverride = "%%c" & s1
                            End If
                        Next
                    End If
                ' Replaces the whole override with the plus-minus code before the measured value;
                ' any earlier prefix or suffix is lost. Arc dimensions are included in the
                ' selection here.
                Case 5
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(6), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ElementAuswahl.item(i).TextOverride = "%%p<>"
                        Next
                    End If
                ' Replaces the override with a fixed formatted prefix followed by the measured
                ' value. The "\A" in it is what options 11 and 12 check for.
                Case 6
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(7), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ElementAuswahl.item(i).TextOverride = "{\fSimSun|c128;\A1;□}\A1;<>"
                        Next
                    End If
                ' Replaces the override with the measured value followed by "x45" and the degree
                ' code.
                Case 7
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(8), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ElementAuswahl.item(i).TextOverride = "<>x45%%d"
                        Next
                    End If
                ' Replaces the override with the measured value followed by the degree code.
                Case 8
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(9), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ElementAuswahl.item(i).TextOverride = "<>%%d"
                        Next
                    End If
                ' Toggles parentheses around the dimension text. An empty override becomes "(<>)".
                ' For text starting with an underline or overline code, any "(" or ")" anywhere is
                ' removed, else the whole text is wrapped. Other text loses its leading "(" and
                ' trailing ")" characters if either is present, else it is wrapped, so "(<>)"
                ' turns back into "<>".
                Case 9
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(10), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            s2 = ElementAuswahl.item(i).TextOverride
                            If s2 = "" Then
                                ElementAuswahl.item(i).TextOverride = "(<>)"
                            Else
                                If s2.StartsWith("%%u") Or s2.StartsWith("%%o") Then
                                    ' InStr returns a position, and Or combines the two as
                                    ' numbers, so the test is True when either character occurs
                                    ' anywhere.
                                    If InStr(s2, "(") Or InStr(s2, ")") Then
                                        s2 = s2.Replace("(", "").Replace(")", "")
                                        ElementAuswahl.item(i).TextOverride = s2
                                    Else
                                        ElementAuswahl.item(i).TextOverride = "(" & s2 & ")"
                                    End If
                                Else
                                    If s2.StartsWith("(") Or s2.EndsWith(")") Then
                                        s2 = s2.TrimStart("("c)
                                        s2 = s2.TrimEnd(")"c)
                                        ElementAuswahl.item(i).TextOverride = s2
                                    Else
                                        ElementAuswahl.item(i).TextOverride = "(" & s2 & ")"
                                    End If
                                End If
                            End If
                        Next
                    End If
                ' This option works through Bem.UmrandenEinAus without a selection made here.
                Case 10
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(11), False, True)
                    Bem.UmrandenEinAus()

                ' Toggles the underline code. An empty override becomes "%%u<>%%u". Text without
                ' the code gets it at the front and, if it contains "\A", directly after "<>"
                ' instead of at the end, so "%%c<>" becomes "%%u%%c<>%%u". Text that already has
                ' it loses every occurrence, which turns the underline off again.
                Case 11
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(12), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            s2 = ElementAuswahl.item(i).TextOverride

                            If s2 = "" Then
                                ElementAuswahl.item(i).TextOverride = "%%u<>%%u"
                            Else
                                If InStr(s2, "%%u") = 0 Then
                                    If InStr(s2, "\A") Then
                                        ElementAuswahl.item(i).TextOverride = "%%u" & s2.Replace("<>", "<>%%u")
                                    Else
                                        ElementAuswahl.item(i).TextOverride = "%%u" & s2 & "%%u"
                                    End If
                                Else
                                    s2 = s2.Replace("%%u", "")
                                    ElementAuswahl.item(i).TextOverride = s2
                                End If
                            End If
                        Next
                    End If

                ' Same toggle as option 11, using the overline code "%%o" instead.
                Case 12
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(13), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            s2 = ElementAuswahl.item(i).TextOverride
                            If s2 = "" Then
                                ElementAuswahl.item(i).TextOverride = "%%o<>%%o"
                            Else
                                If InStr(s2, "%%o") = 0 Then
                                    If InStr(s2, "\A") Then
                                        ElementAuswahl.item(i).TextOverride = "%%o" & s2.Replace("<>", "<>%%o")
                                    Else
                                        ElementAuswahl.item(i).TextOverride = "%%o" & s2 & "%%o"
                                    End If
                                Else
                                    s2 = s2.Replace("%%o", "")
                                    ElementAuswahl.item(i).TextOverride = s2
                                End If
                            End If
                        Next
                    End If
                ' Option 13 has no status line here and calls Bem.BemaßungsTextWiederherstellen
                ' without a selection made here.
                Case 13
                    Bem.BemaßungsTextWiederherstellen()
                ' Options 14 to 16 change only angular dimensions (two-line and three-point) and
                ' set AngleFormat 1 with text precision 0, 1 or 3; other dimension types are
                ' skipped. Each element is wrapped in its own Try, so one that throws is left as
                ' it was and the loop goes on.
                Case 14
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(14), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f1 As Integer = ElementAuswahl.count - 1
                        For i = 0 To f1
                            Try
                                s3 = ElementAuswahl.item(i).EntityName.ToString
                                If s3 = "AcDb2LineAngularDimension" OrElse s3 = "AcDb3PointAngularDimension" Then
                                    ElementAuswahl.item(i).TextPrecision = 0
                                    ElementAuswahl.item(i).AngleFormat = 1
                                    ElementAuswahl.item(i).SuppressLeadingZeros = True
                                    ElementAuswahl.item(i).SuppressTrailingZeros = False
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                Case 15
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(15), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f1 As Integer = ElementAuswahl.count - 1
                        For i = 0 To f1
                            Try
                                s3 = ElementAuswahl.item(i).EntityName.ToString
                                If s3 = "AcDb2LineAngularDimension" OrElse s3 = "AcDb3PointAngularDimension" Then
                                    ElementAuswahl.item(i).TextPrecision = 1
                                    ElementAuswahl.item(i).AngleFormat = 1
                                    ElementAuswahl.item(i).SuppressLeadingZeros = True
                                    ElementAuswahl.item(i).SuppressTrailingZeros = False
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                Case 16
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(16), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f1 As Integer = ElementAuswahl.count - 1
                        For i = 0 To f1
                            Try
                                s3 = ElementAuswahl.item(i).EntityName.ToString
                                If s3 = "AcDb2LineAngularDimension" OrElse s3 = "AcDb3PointAngularDimension" Then
                                    ElementAuswahl.item(i).TextPrecision = 3
                                    ElementAuswahl.item(i).AngleFormat = 1
                                    ElementAuswahl.item(i).SuppressLeadingZeros = True
                                    ElementAuswahl.item(i).SuppressTrailingZeros = False
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                ' Options 17 to 20 set precision 0, 1, 2 or 3 on linear, aligned, diameter, radius
                ' and arc dimensions through PrimaryUnitsPrecision, and on angular ones through
                ' TextPrecision with AngleFormat 0. Leading zeros are suppressed and trailing
                ' zeros kept, so a precision of 2 shows all decimals such as 12.50; types not
                ' listed stay unchanged.
                Case 17
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(17), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f1 As Integer = ElementAuswahl.count - 1
                        For i = 0 To f1
                            Try
                                s2 = ElementAuswahl.item(i).EntityName.ToString
                                Select Case s2
                                    Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                        ElementAuswahl.item(i).PrimaryUnitsPrecision = 0
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                    Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                        ElementAuswahl.item(i).TextPrecision = 0
                                        ElementAuswahl.item(i).AngleFormat = 0
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                End Select
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                Case 18
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(18), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f1 As Integer = ElementAuswahl.count - 1
                        For i = 0 To f1
                            Try
                                s2 = ElementAuswahl.item(i).EntityName.ToString
                                Select Case s2
                                    Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                        ElementAuswahl.item(i).PrimaryUnitsPrecision = 1
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                    Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                        ElementAuswahl.item(i).TextPrecision = 1
                                        ElementAuswahl.item(i).AngleFormat = 0
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                End Select
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                Case 19
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(19), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f1 As Integer = ElementAuswahl.count - 1
                        For i = 0 To f1
                            Try
                                s2 = ElementAuswahl.item(i).EntityName.ToString
                                Select Case s2
                                    Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                        ElementAuswahl.item(i).PrimaryUnitsPrecision = 2
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                    Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                        ElementAuswahl.item(i).TextPrecision = 2
                                        ElementAuswahl.item(i).AngleFormat = 0
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                End Select
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                Case 20
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(20), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f1 As Integer = ElementAuswahl.count - 1
                        For i = 0 To f1
                            Try
                                s2 = ElementAuswahl.item(i).EntityName.ToString
                                Select Case s2
                                    Case "AcDbRotatedDimension", "AcDbAlignedDimension", "AcDbDiametricDimension", "AcDbRadialDimension", "AcDbArcDimension"
                                        ElementAuswahl.item(i).PrimaryUnitsPrecision = 3
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                    Case "AcDb2LineAngularDimension", "AcDb3PointAngularDimension"
                                        ElementAuswahl.item(i).TextPrecision = 3
                                        ElementAuswahl.item(i).AngleFormat = 0
                                        ElementAuswahl.item(i).SuppressLeadingZeros = True
                                        ElementAuswahl.item(i).SuppressTrailingZeros = False
                                End Select
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                ' Options 21 to 24 place the text from Eingabe around the measured value: before
                ' it, before it with "\X", after it with "\X", or after it. The text is added to
                ' the stored list only when a selection was made; with an empty Eingabe, option 21
                ' still writes " <>".
                Case 21
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(21), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ' Each run replaces the whole override, so an earlier prefix or suffix
                            ' on the dimension is lost.
                            ElementAuswahl.item(i).TextOverride = Eingabe.Text & " <>"
                        Next
                        Fu.RegAdd(Eingabe, "Liste", Key)
                    End If
                Case 22
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(22), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")

                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ElementAuswahl.item(i).TextOverride = Eingabe.Text & "\X <>"
                        Next
                        Fu.RegAdd(Eingabe, "Liste", Key)
                    End If
                Case 23
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(23), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ElementAuswahl.item(i).TextOverride = "<> \X" & Eingabe.Text
                        Next
                        Fu.RegAdd(Eingabe, "Liste", Key)
                    End If
                Case 24
                    CAD.StatusAnzeige(Sp.BT(0) & " - " & Sp.BT(24), False, True)
                    ElementAuswahl = CAD.AuswahlsatzWählen("DIMENSION", "")
                    If ElementAuswahl IsNot Nothing Then
                        Dim f As Integer = ElementAuswahl.count - 1
                        For i = 0 To f
                            ElementAuswahl.item(i).TextOverride = "<> " & Eingabe.Text
                        Next
                        Fu.RegAdd(Eingabe, "Liste", Key)
                    End If
            End Select
            ' Runs after every option, including 10 and 13, before the window is restored and the
            ' status line cleared.
            CAD.BefehlAbbruch(True)
            Fenster.EinAus(Me, True, True)
            CAD.StatusAnzeige("", False, True)
            ' Select Case True takes the first branch that is True, so the message is shown only
            ' when prüfen was checked, b is False and the option is 1 to 3. With option 1 this
            ' means at least one checked rotated dimension matched neither list.
            Select Case True
                Case Not pr
                Case b
                Case Wahl >= 4
                Case Else
                    ' The check box label stays red while the message call runs and is set back to
                    ' the normal text color afterwards.
                    prüfen.ForeColor = Color.Red
                    Meldung.FehlerAnzeige(Sp.Bem(25) & vbCrLf & vbCrLf & Sp.BT(26), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)

                    prüfen.ForeColor = Color.FromName("ControlText")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Mouse moves over the form, its strips and several of their items all pass the window and its
    ''' current focus state to Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, Wahl.MouseMove, mnuTS.MouseMove, mnuTsMin.MouseMove, mnuTsHilf.MouseMove, mnuTsAus.MouseMove, Wahl8.MouseMove, Wahl7.MouseMove, Wahl6.MouseMove, Wahl5.MouseMove, Wahl4.MouseMove, Wahl3.MouseMove, Wahl2.MouseMove, Wahl1.MouseMove, mnuTsFix.MouseMove, mnuTsErw.MouseMove, mnuStVideo.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub
End Class
End Namespace
