' Part of the Übersicht form that controls how its menu items are shown and how the form reacts to
' the mouse. AnzeigeAK reads one stored flag per menu item through Reg.Lesen under Key and applies
' it. It then derives one flag per item group, ticks the matching node under L and writes that
' group flag back. IconGröße_Scroll stores the chosen size under "IG", and IconGrößeAnpasen reads
' it back to resize the strip and its items. The remaining handlers reset item highlighting, start
' help or CAD, and pass the form's focus state to Fenster.InVordergrund when the pointer moves.
Namespace ZendeRo_Win_25
Partial Public Class Übersicht
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the same pattern for each group: item keys are the group prefix plus a running number,
    ''' for example "A_Z_1" to "A_Z_9". A group counts as shown when at least one of its items is
    ''' visible. The child node keyed by the bare prefix, for example "A_Z_", must exist under
    ''' L.Nodes(0). If that key lookup finds no node, setting Checked fails.
    ''' </summary>
    Private Sub AnzeigeAK()
        mnuZ_Bohrung.Visible = Reg.Lesen(Key, "A_Z_1")
        mnuZ_Gewinde.Visible = Reg.Lesen(Key, "A_Z_2")
        mnuZ_Nuten.Visible = Reg.Lesen(Key, "A_Z_3")
        mnuZ_Senkungen.Visible = Reg.Lesen(Key, "A_Z_4")
        mnuZ_Einstiche.Visible = Reg.Lesen(Key, "A_Z_5")
        mnuZ_Mittellinie.Visible = Reg.Lesen(Key, "A_Z_6")
        mnuZ_Schraffur.Visible = Reg.Lesen(Key, "A_Z_7")
        mnuZ_Radius.Visible = Reg.Lesen(Key, "A_Z_8")
        mnuZ_Fase.Visible = Reg.Lesen(Key, "A_Z_9")
        ' Or evaluates every operand, which is harmless here because only Visible properties are
        ' read. Example: if only "A_Z_5" is stored as True, mnuZ_Einstiche is visible, so the node
        ' "A_Z_" is checked and "A_Z_" is saved as True.
        If mnuZ_Bohrung.Visible Or mnuZ_Gewinde.Visible Or mnuZ_Nuten.Visible Or mnuZ_Senkungen.Visible Or mnuZ_Einstiche.Visible Or mnuZ_Mittellinie.Visible Or mnuZ_Schraffur.Visible Or mnuZ_Radius.Visible Or mnuZ_Fase.Visible Then
            L.Nodes(0).Nodes("A_Z_").Checked = True
            ' The group flag is written back on every call, so the stored group value always
            ' follows the item flags read just above.
            Reg.Schreiben(Key, "A_Z_", True)
        Else
            L.Nodes(0).Nodes("A_Z_").Checked = False
            Reg.Schreiben(Key, "A_Z_", False)
        End If

        ' Only this program variant reads the mnu3 items. With any other ProgArtWahl value, their
        ' Visible state stays as it was. Neither the "A_3_" node nor the "A_3_" stored value is
        ' touched.
        If Programm.ProgArtWahl = 2 Then 'Holz
            mnu3_Bohrung.Visible = Reg.Lesen(Key, "A_3_1")
            mnu3_Gewinde.Visible = Reg.Lesen(Key, "A_3_2")
            mnu3_GewindeZapfen.Visible = Reg.Lesen(Key, "A_3_3")
            mnu3_NutenTaschen.Visible = Reg.Lesen(Key, "A_3_4")
            mnu3_Senkungen.Visible = Reg.Lesen(Key, "A_3_5")
            mnu3_Einstich.Visible = Reg.Lesen(Key, "A_3_6")
            mnu3_Text.Visible = Reg.Lesen(Key, "A_3_7")
            mnu3_Freistich.Visible = Reg.Lesen(Key, "A_3_8")
            mnu3_Rändeln.Visible = Reg.Lesen(Key, "A_3_9")
            mnu3_Zentrierbohrung.Visible = Reg.Lesen(Key, "A_3_10")
            mnu3_Bohrbild.Visible = Reg.Lesen(Key, "A_3_11")
            mnu3_GewindeEcht.Visible = Reg.Lesen(Key, "A_3_12")
            If mnu3_Bohrung.Visible Or mnu3_Gewinde.Visible Or mnu3_GewindeZapfen.Visible Or mnu3_NutenTaschen.Visible Or mnu3_Senkungen.Visible Or mnu3_Einstich.Visible Or mnu3_Text.Visible Or mnu3_Freistich.Visible Or mnu3_Rändeln.Visible Or mnu3_Zentrierbohrung.Visible Or mnu3_Bohrbild.Visible Or mnu3_GewindeEcht.Visible Then
                L.Nodes(0).Nodes("A_3_").Checked = True
                Reg.Schreiben(Key, "A_3_", True)
            Else
                L.Nodes(0).Nodes("A_3_").Checked = False
                Reg.Schreiben(Key, "A_3_", False)
            End If
        End If

        mnuS_OFZ.Visible = Reg.Lesen(Key, "A_S_1")
        mnuS_TEXT.Visible = Reg.Lesen(Key, "A_S_2")
        mnuS_FLT.Visible = Reg.Lesen(Key, "A_S_3")
        mnuS_SCHweisszeichen.Visible = Reg.Lesen(Key, "A_S_4")
        mnuS_Kantensymbol.Visible = Reg.Lesen(Key, "A_S_5")
        mnuS_Freistich.Visible = Reg.Lesen(Key, "A_S_6")
        mnuS_Rändeln.Visible = Reg.Lesen(Key, "A_S_7")
        mnuS_Zentrierbohrung.Visible = Reg.Lesen(Key, "A_S_8")
        If mnuS_OFZ.Visible Or mnuS_TEXT.Visible Or mnuS_FLT.Visible Or mnuS_SCHweisszeichen.Visible Or mnuS_Kantensymbol.Visible Or mnuS_Freistich.Visible Or mnuS_Rändeln.Visible Or mnuS_Zentrierbohrung.Visible Then
            L.Nodes(0).Nodes("A_S_").Checked = True
            Reg.Schreiben(Key, "A_S_", True)
        Else
            L.Nodes(0).Nodes("A_S_").Checked = False
            Reg.Schreiben(Key, "A_S_", False)
        End If

        mnuB_LinearHorVer.Visible = Reg.Lesen(Key, "A_B_1")
        mnuB_LinearGedr.Visible = Reg.Lesen(Key, "A_B_2")
        mnuB_Radius.Visible = Reg.Lesen(Key, "A_B_3")
        mnuB_Durchmesser.Visible = Reg.Lesen(Key, "A_B_4")
        mnuB_Winkel.Visible = Reg.Lesen(Key, "A_B_5")
        mnuB_WinkelP.Visible = Reg.Lesen(Key, "A_B_6")
        mnuB_Bogen.Visible = Reg.Lesen(Key, "A_B_7")
        mnuB_Basis.Visible = Reg.Lesen(Key, "A_B_8")
        mnuB_Weiter.Visible = Reg.Lesen(Key, "A_B_9")
        mnuB_HalbSchnitt.Visible = Reg.Lesen(Key, "A_B_10")
        ' The four 3D dimension items are read only when ProgArtWahl is 1 or higher. At 0 they
        ' keep their current Visible value, and that value still takes part in the group test for
        ' "A_B_" below.
        If Programm.ProgArtWahl >= 1 Then
            mnuB_Linear3D.Visible = Reg.Lesen(Key, "A_B_11")
            mnuB_Radius3D.Visible = Reg.Lesen(Key, "A_B_12")
            mnuB_Durchmesser3D.Visible = Reg.Lesen(Key, "A_B_13")
            mnuB_Winkel3D.Visible = Reg.Lesen(Key, "A_B_14")
        End If

        ' Numbering continues at 15 after the conditional block. The keys "A_B_15" to "A_B_21"
        ' stay the same whichever ProgArtWahl is active.
        mnuB_Sort.Visible = Reg.Lesen(Key, "A_B_15")
        mnuB_Bruch.Visible = Reg.Lesen(Key, "A_B_16")
        mnuB_BruchEntfernen.Visible = Reg.Lesen(Key, "A_B_17")
        mnuB_StilPmSetzen.Visible = Reg.Lesen(Key, "A_B_18")
        mnuB_Textbearbeitung.Visible = Reg.Lesen(Key, "A_B_19")
        mnuB_Toleranz.Visible = Reg.Lesen(Key, "A_B_20")
        mnuB_ToleranzListe.Visible = Reg.Lesen(Key, "A_B_21")
        ' This test covers every item of the dimension group, including the four conditional 3D
        ' items, so any of them can tick "A_B_" on its own.
        If mnuB_LinearHorVer.Visible Or mnuB_LinearGedr.Visible Or mnuB_Radius.Visible Or mnuB_Durchmesser.Visible Or mnuB_Winkel.Visible Or mnuB_WinkelP.Visible Or mnuB_Bogen.Visible Or mnuB_Basis.Visible Or mnuB_Weiter.Visible Or mnuB_HalbSchnitt.Visible Or mnuB_Linear3D.Visible Or mnuB_Radius3D.Visible Or mnuB_Durchmesser3D.Visible Or mnuB_Winkel3D.Visible Or mnuB_Sort.Visible Or mnuB_Bruch.Visible Or mnuB_BruchEntfernen.Visible Or mnuB_StilPmSetzen.Visible Or mnuB_Textbearbeitung.Visible Or mnuB_Toleranz.Visible Or mnuB_ToleranzListe.Visible Then
            L.Nodes(0).Nodes("A_B_").Checked = True
            Reg.Schreiben(Key, "A_B_", True)
        Else
            L.Nodes(0).Nodes("A_B_").Checked = False
            Reg.Schreiben(Key, "A_B_", False)
        End If

        mnuM_Scheibe.Visible = Reg.Lesen(Key, "A_M_1")
        mnuM_Sicherung.Visible = Reg.Lesen(Key, "A_M_2")
        mnuM_Mutter.Visible = Reg.Lesen(Key, "A_M_3")
        mnuM_Zylinderschraube.Visible = Reg.Lesen(Key, "A_M_4")
        mnuM_Sechskantschraube.Visible = Reg.Lesen(Key, "A_M_5")
        mnuM_Senkschrauben.Visible = Reg.Lesen(Key, "A_M_6")
        mnuM_GeStift.Visible = Reg.Lesen(Key, "A_M_7")
        mnuM_Sicherungsringe.Visible = Reg.Lesen(Key, "A_M_8")
        mnuM_Feder.Visible = Reg.Lesen(Key, "A_M_9")
        mnuM_Profil.Visible = Reg.Lesen(Key, "A_M_10")
        mnuM_Kugellager.Visible = Reg.Lesen(Key, "A_M_11")
        mnuM_Bolzen.Visible = Reg.Lesen(Key, "A_M_12")
        mnuM_Zahn.Visible = Reg.Lesen(Key, "A_M_13")
        If mnuM_Scheibe.Visible Or mnuM_Sicherung.Visible Or mnuM_Mutter.Visible Or mnuM_Zylinderschraube.Visible Or mnuM_Sechskantschraube.Visible Or mnuM_Senkschrauben.Visible Or mnuM_GeStift.Visible Or mnuM_Sicherungsringe.Visible Or mnuM_Feder.Visible Or mnuM_Profil.Visible Or mnuM_Kugellager.Visible Or mnuM_Bolzen.Visible Or mnuM_Zahn.Visible Then
            L.Nodes(0).Nodes("A_M_").Checked = True
            Reg.Schreiben(Key, "A_M_", True)
        Else
            L.Nodes(0).Nodes("A_M_").Checked = False
            Reg.Schreiben(Key, "A_M_", False)
        End If

        mnuV_Neu.Visible = Reg.Lesen(Key, "A_V_1")
        mnuV_Rahmen.Visible = Reg.Lesen(Key, "A_V_2")
        ' mnuV_Ansicht is read only from ProgArtWahl 1 on, yet it is always included in the "A_V_"
        ' test.
        If Programm.ProgArtWahl >= 1 Then mnuV_Ansicht.Visible = Reg.Lesen(Key, "A_V_3")
        mnuV_Öffnen.Visible = Reg.Lesen(Key, "A_V_4")
        mnuV_DatenEditor.Visible = Reg.Lesen(Key, "A_V_5")
        mnuV_Pos.Visible = Reg.Lesen(Key, "A_V_6")
        mnuV_STK.Visible = Reg.Lesen(Key, "A_V_7")
        If mnuV_Neu.Visible Or mnuV_Rahmen.Visible Or mnuV_Ansicht.Visible Or mnuV_Öffnen.Visible Or mnuV_Pos.Visible Or mnuV_DatenEditor.Visible Or mnuV_STK.Visible Then
            L.Nodes(0).Nodes("A_V_").Checked = True
            Reg.Schreiben(Key, "A_V_", True)
        Else
            L.Nodes(0).Nodes("A_V_").Checked = False
            Reg.Schreiben(Key, "A_V_", False)
        End If

        mnuP_Blockverwaltung.Visible = Reg.Lesen(Key, "A_P_1")
        mnuP_TAEM.Visible = Reg.Lesen(Key, "A_P_2")
        mnuP_ElementeRedu.Visible = Reg.Lesen(Key, "A_P_3")
        mnuP_Stapelverarbeitung.Visible = Reg.Lesen(Key, "A_P_4")
        mnuP_Bohrlochliste.Visible = Reg.Lesen(Key, "A_P_5")
        mnuP_AttListe.Visible = Reg.Lesen(Key, "A_P_6")
        ' mnuP_Design is refreshed only in variant 2. In other variants its existing Visible value
        ' still counts toward "A_P_".
        If Programm.ProgArtWahl = 2 Then mnuP_Design.Visible = Reg.Lesen(Key, "A_P_7")
        mnuP_BKS.Visible = Reg.Lesen(Key, "A_P_8")
        If mnuP_Blockverwaltung.Visible Or mnuP_TAEM.Visible Or mnuP_ElementeRedu.Visible Or mnuP_Stapelverarbeitung.Visible Or mnuP_Bohrlochliste.Visible Or mnuP_AttListe.Visible Or mnuP_Design.Visible Or mnuP_BKS.Visible Then
            L.Nodes(0).Nodes("A_P_").Checked = True
            Reg.Schreiben(Key, "A_P_", True)
        Else
            L.Nodes(0).Nodes("A_P_").Checked = False
            Reg.Schreiben(Key, "A_P_", False)
        End If

        mnuO_Layer.Visible = Reg.Lesen(Key, "A_O_1")
        mnuO_LayerSeite.Visible = Reg.Lesen(Key, "A_O_2")
        mnuO_Einstellungen.Visible = Reg.Lesen(Key, "A_O_3")
        mnuO_Maßstab.Visible = Reg.Lesen(Key, "A_O_4")
        mnuO_RefListe.Visible = Reg.Lesen(Key, "A_O_5")
        mnuO_EinListe.Visible = Reg.Lesen(Key, "A_O_6")
        If mnuO_Layer.Visible Or mnuO_LayerSeite.Visible Or mnuO_Einstellungen.Visible Or mnuO_Maßstab.Visible Or mnuO_RefListe.Visible Or mnuO_EinListe.Visible Then
            L.Nodes(0).Nodes("A_O_").Checked = True
            Reg.Schreiben(Key, "A_O_", True)
        Else
            L.Nodes(0).Nodes("A_O_").Checked = False
            Reg.Schreiben(Key, "A_O_", False)
        End If

    End Sub

    ''' <summary>
    ''' Stops itself first, so each Start of Timer1 yields exactly one tick. It then sets every item
    ''' on mnuÜbersicht back to a transparent background.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim i As Int16

        Timer1.Stop()
        For i = 0 To mnuÜbersicht.Items.Count - 1
            mnuÜbersicht.Items(i).BackColor = Color.Transparent
        Next
    End Sub

    ''' <summary>
    ''' While aktuall is False, moving the slider neither stores a value nor resizes anything.
    ''' </summary>
    Private Sub IconGröße_Scroll(sender As Object, e As EventArgs) Handles IconGröße.Scroll
        If aktuall Then
            ' The value is persisted before IconGrößeAnpasen runs, because that method takes the
            ' size from the stored "IG" entry rather than from the slider.
            Reg.Schreiben(Key, "IG", IconGröße.Value)
            IconGrößeAnpasen()
        End If
    End Sub

    ''' <summary>
    ''' Builds a square size from the stored "IG" value. It applies that size as the strip's image
    ''' scaling size and as the size of each item. Items whose width is exactly 2000 keep their
    ''' size. Example: "IG" = 32 gives 32x32 images and 32x32 items.
    ''' </summary>
    Sub IconGrößeAnpasen()
        Dim i As Int16
        Dim g As Size
        Dim r As String

        ' Read once as text for the label and once more as the numeric width. Both reads must
        ' return the same entry, or the label and the icons disagree.
        r = Reg.Lesen(Key, "IG")
        g.Width = Reg.Lesen(Key, "IG")
        ' Height copies width, so icons are always square.
        g.Height = g.Width
        mnuÜbersicht.ImageScalingSize = g
        For i = 0 To mnuÜbersicht.Items.Count - 1
            ' A width of 2000 marks items that are excluded from resizing.
            If mnuÜbersicht.Items(i).Width <> 2000 Then mnuÜbersicht.Items(i).Size = g
        Next

        ' The label shows the localized text Sp.Ues(10) followed by the size twice. Example: with
        ' "IG" = 32 it ends in a tab and "32x32" inside parentheses.
        IconGrößeT.Text = Sp.Ues(10) & "  (" & vbTab & r & "x" & r & ")"
    End Sub

    Private Sub mnuTsStartBcad_Click(sender As Object, e As EventArgs) Handles mnuTsStartBcad.Click
        ' Passes this form to CAD.Starten.
        CAD.Starten(Me)
    End Sub

    ''' <summary>
    ''' Selects a help page by program variant: 0, 1 and 2 each have their own file. Any other
    ''' ProgArtWahl value opens no help.
    ''' </summary>
    Private Sub HilfeStart()
        Select Case Programm.ProgArtWahl
            Case 0 : Fu.HilfeDateiStart("pm_mechanical_2d.html")
            Case 1 : Fu.HilfeDateiStart("pm_mechanical_3d.html")
            Case 2 : Fu.HilfeDateiStart("pm_mechanical_3d2.html")
        End Select
    End Sub

    ''' <summary>
    ''' One shared MouseMove handler for the form, mnuÜbersicht and the listed menu items. A new
    ''' item only triggers this handler once it is added to the Handles list.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove,
            mnuÜbersicht.MouseMove,
            mnuZ_Bohrung.MouseMove, mnuZ_Gewinde.MouseMove, mnuZ_Nuten.MouseMove, mnuZ_Senkungen.MouseMove, mnuZ_Einstiche.MouseMove,
            mnuV_Pos.MouseMove,
            mnuS_OFZ.MouseMove, mnuS_TEXT.MouseMove, mnuS_FLT.MouseMove, mnuS_SCHweisszeichen.MouseMove,
            mnuB_Toleranz.MouseMove,
            mnuM_GeStift.MouseMove, mnuM_Scheibe.MouseMove, mnuM_Mutter.MouseMove, mnuM_Zylinderschraube.MouseMove, mnuM_Sechskantschraube.MouseMove, mnuM_Sicherungsringe.MouseMove, mnuM_Feder.MouseMove, mnuM_Profil.MouseMove,
            mnuV_Neu.MouseMove, mnuV_Rahmen.MouseMove,
            mnuP_Blockverwaltung.MouseMove, mnuO_Layer.MouseMove, mnuO_Einstellungen.MouseMove, mnuP_TAEM.MouseMove, mnuM_Senkschrauben.MouseMove, mnuP_Stapelverarbeitung.MouseMove, mnuV_Öffnen.MouseMove, mnuP_ElementeRedu.MouseMove, mnuV_STK.MouseMove, mnuM_Kugellager.MouseMove, mnuTsErw.MouseMove, mnuTsMin.MouseMove, mnuTsHilf.MouseMove, mnuTsAus.MouseMove, mnuTsFix.MouseMove, mnuTS.MouseMove, mnuZ_Mittellinie.MouseMove, mnuM_Bolzen.MouseMove, mnuO_Maßstab.MouseMove, mnuO_RefListe.MouseMove, mnuM_Sicherung.MouseMove, mnuZ_Radius.MouseMove, mnuZ_Fase.MouseMove, mnuP_Bohrlochliste.MouseMove,
            mnuS_Kantensymbol.MouseMove, mnuS_Freistich.MouseMove, mnuS_Rändeln.MouseMove,
            mnuB_LinearHorVer.MouseMove, mnuB_LinearGedr.MouseMove, mnuB_Radius.MouseMove, mnuB_HalbSchnitt.MouseMove, mnuB_Textbearbeitung.MouseMove, mnuB_Durchmesser.MouseMove, mnuB_Winkel.MouseMove, mnuB_Bogen.MouseMove, mnuB_Weiter.MouseMove, mnuB_Basis.MouseMove, mnuB_Linear3D.MouseMove, mnuB_Radius3D.MouseMove, mnuB_Durchmesser3D.MouseMove, mnuB_Winkel3D.MouseMove, mnuB_Sort.MouseMove, mnuV_Ansicht.MouseMove,
            mnuS_Zentrierbohrung.MouseMove, mnu3_Bohrung.MouseMove, mnu3_Gewinde.MouseMove, mnu3_NutenTaschen.MouseMove, mnu3_Senkungen.MouseMove, mnu3_Bohrbild.MouseMove, mnu3_Zentrierbohrung.MouseMove, mnu3_Rändeln.MouseMove, mnu3_Freistich.MouseMove, mnu3_Einstich.MouseMove, mnu3_Text.MouseMove, mnu3_GewindeZapfen.MouseMove,
            mnuV_DatenEditor.MouseMove, mnuO_LayerSeite.MouseMove,
            mnuM_Zahn.MouseMove, mnu3_GewindeEcht.MouseMove, mnuP_AttListe.MouseMove, mnuP_Design.MouseMove, mnuZ_Schraffur.MouseMove, mnuB_WinkelP.MouseMove, mnuB_ToleranzListe.MouseMove, mnuTsStartBcad.MouseMove, mnuStVideo.MouseMove, mnuO_EinListe.MouseMove, mnuB_Bruch.MouseMove, mnuB_BruchEntfernen.MouseMove
        ' ContainsFocus is True when this form or one of its child controls holds input focus.
        ' That state is passed along with the form.
        Call Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
