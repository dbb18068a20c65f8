' Routes clicks on the overview form's menu strip to the program's tools. The one handler compares
' the clicked item's Name against a fixed list. For each known name, it passes a short code and
' the form's Key to one of two starters. Fenster.Starten takes only the code and key.
' CAD.FunktionStarten also receives this form and an empty string. One entry first stores the key
' through Reg.Schreiben, and any unlisted name ends in a message box.
Namespace ZendeRo_Win_25
Partial Public Class Übersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for every item clicked on mnuÜbersicht. Dispatch depends only on the item's Name
    ''' property, so changing an item's text or position in the designer does not change what it
    ''' starts. Renaming an item sends it to Case Else.
    ''' </summary>
    Private Sub mnuÜbersicht_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuÜbersicht.ItemClicked
        ' Each item name is "mnu" plus one group character, and its code starts with that same
        ' character and an underscore. For example, mnu3_Bohrung gives 3_BO. The characters after
        ' the underscore are not derived from the rest of the name (mnuO_EinListe gives O_PE), so
        ' each pairing must be kept by hand.
        Select Case e.ClickedItem.Name
            ' Every Fenster.Starten call passes Me.Key unchanged as its second argument, so each
            ' start request carries the key of this overview form.
            Case "mnuZ_Bohrung" : Fenster.Starten("Z_BO", Me.Key)
            Case "mnuZ_Gewinde" : Fenster.Starten("Z_GE", Me.Key)
            Case "mnuZ_Nuten" : Fenster.Starten("Z_NU", Me.Key)
            Case "mnuZ_Senkungen" : Fenster.Starten("Z_SE", Me.Key)
            Case "mnuZ_Einstiche" : Fenster.Starten("Z_EI", Me.Key)
            Case "mnuZ_Mittellinie" : Fenster.Starten("Z_MI", Me.Key)
            Case "mnuZ_Schraffur" : Fenster.Starten("Z_SR", Me.Key)
            Case "mnuZ_Radius" : Fenster.Starten("Z_RA", Me.Key)
            Case "mnuZ_Fase" : Fenster.Starten("Z_FA", Me.Key)

            Case "mnu3_Bohrung" : Fenster.Starten("3_BO", Me.Key)
            Case "mnu3_Gewinde" : Fenster.Starten("3_GE", Me.Key)
            Case "mnu3_GewindeZapfen" : Fenster.Starten("3_GZ", Me.Key)
            Case "mnu3_NutenTaschen" : Fenster.Starten("3_NT", Me.Key)
            Case "mnu3_Senkungen" : Fenster.Starten("3_SE", Me.Key)
            Case "mnu3_Einstich" : Fenster.Starten("3_EI", Me.Key)
            Case "mnu3_Text" : Fenster.Starten("3_TE", Me.Key)
            Case "mnu3_Freistich" : Fenster.Starten("3_FS", Me.Key)
            Case "mnu3_Rändeln" : Fenster.Starten("3_RA", Me.Key)
            Case "mnu3_Zentrierbohrung" : Fenster.Starten("3_ZB", Me.Key)
            Case "mnu3_Bohrbild" : Fenster.Starten("3_BB", Me.Key)
            Case "mnu3_GewindeEcht" : Fenster.Starten("3_GC", Me.Key)

            Case "mnuS_OFZ" : Fenster.Starten("S_OF", Me.Key)
            Case "mnuS_TEXT" : Fenster.Starten("S_TE", Me.Key)
            Case "mnuS_FLT" : Fenster.Starten("S_FL", Me.Key)
            Case "mnuS_SCHweisszeichen" : Fenster.Starten("S_SC", Me.Key)
            Case "mnuS_Kantensymbol" : Fenster.Starten("S_KS", Me.Key)
            Case "mnuS_Freistich" : Fenster.Starten("S_FS", Me.Key)
            Case "mnuS_Rändeln" : Fenster.Starten("S_RA", Me.Key)
            Case "mnuS_Zentrierbohrung" : Fenster.Starten("S_ZB", Me.Key)

            ' The B_ entries from B_LI down to B_BS call CAD.FunktionStarten instead of
            ' Fenster.Starten. They pass this form as the first argument and an empty string as
            ' the last. The later B_ entries (B_TB, B_TO, B_TL) use Fenster.Starten like the other
            ' groups.
            Case "mnuB_LinearHorVer" : CAD.FunktionStarten(Me, "B_LI", Me.Key, "")
            Case "mnuB_LinearGedr" : CAD.FunktionStarten(Me, "B_GE", Me.Key, "")
            Case "mnuB_Radius" : CAD.FunktionStarten(Me, "B_RA", Me.Key, "")
            Case "mnuB_Durchmesser" : CAD.FunktionStarten(Me, "B_DU", Me.Key, "")
            Case "mnuB_Winkel" : CAD.FunktionStarten(Me, "B_WI", Me.Key, "")
            Case "mnuB_WinkelP" : CAD.FunktionStarten(Me, "B_WP", Me.Key, "")
            Case "mnuB_Bogen" : CAD.FunktionStarten(Me, "B_BO", Me.Key, "")
            Case "mnuB_Basis" : CAD.FunktionStarten(Me, "B_BA", Me.Key, "")
            Case "mnuB_Weiter" : CAD.FunktionStarten(Me, "B_WE", Me.Key, "")
            Case "mnuB_HalbSchnitt" : CAD.FunktionStarten(Me, "B_HS", Me.Key, "")

            ' These 3D entries mirror B_LI, B_RA, B_DU and B_WI, with the code's last character
            ' replaced by 3.
            Case "mnuB_Linear3D" : CAD.FunktionStarten(Me, "B_L3", Me.Key, "")
            Case "mnuB_Radius3D" : CAD.FunktionStarten(Me, "B_R3", Me.Key, "")
            Case "mnuB_Durchmesser3D" : CAD.FunktionStarten(Me, "B_D3", Me.Key, "")
            Case "mnuB_Winkel3D" : CAD.FunktionStarten(Me, "B_W3", Me.Key, "")

            Case "mnuB_Sort" : CAD.FunktionStarten(Me, "B_SO", Me.Key, "")
            Case "mnuB_Bruch" : CAD.FunktionStarten(Me, "B_BR", Me.Key, "")
            Case "mnuB_BruchEntfernen" : CAD.FunktionStarten(Me, "B_BE", Me.Key, "")
            Case "mnuB_StilPmSetzen" : CAD.FunktionStarten(Me, "B_BS", Me.Key, "")

            Case "mnuB_Textbearbeitung" : Fenster.Starten("B_TB", Me.Key)
            Case "mnuB_Toleranz" : Fenster.Starten("B_TO", Me.Key)
            Case "mnuB_ToleranzListe" : Fenster.Starten("B_TL", Me.Key)

            ' M_SSI is the only code here with three characters after the underscore. Every other
            ' code in this list has two.
            Case "mnuM_Scheibe" : Fenster.Starten("M_SC", Me.Key)
            Case "mnuM_Mutter" : Fenster.Starten("M_MU", Me.Key)
            Case "mnuM_Sicherung" : Fenster.Starten("M_SSI", Me.Key)
            Case "mnuM_Zylinderschraube" : Fenster.Starten("M_SI", Me.Key)
            Case "mnuM_Sechskantschraube" : Fenster.Starten("M_SA", Me.Key)
            Case "mnuM_Senkschrauben" : Fenster.Starten("M_SS", Me.Key)
            Case "mnuM_GeStift" : Fenster.Starten("M_GS", Me.Key)
            Case "mnuM_Sicherungsringe" : Fenster.Starten("M_SR", Me.Key)
            Case "mnuM_Feder" : Fenster.Starten("M_FE", Me.Key)
            Case "mnuM_Profil" : Fenster.Starten("M_PR", Me.Key)
            Case "mnuM_Kugellager" : Fenster.Starten("M_KU", Me.Key)
            Case "mnuM_Bolzen" : Fenster.Starten("M_BZ", Me.Key)
            Case "mnuM_Zahn" : Fenster.Starten("M_ZA", Me.Key)

            Case "mnuV_Neu" : Fenster.Starten("V_NE", Me.Key)
            Case "mnuV_Rahmen" : Fenster.Starten("V_RA", Me.Key)
            Case "mnuV_Ansicht" : Fenster.Starten("V_AN", Me.Key)
            Case "mnuV_Öffnen" : Fenster.Starten("V_OE", Me.Key)
            ' This is the only case that runs two statements, joined by the colon. It first calls
            ' Reg.Schreiben with V_DE, StartVon and this form's Key, and only then starts V_DE
            ' with the same key.
            Case "mnuV_DatenEditor" : Reg.Schreiben("V_DE", "StartVon", Me.Key) : Fenster.Starten("V_DE", Me.Key)
            Case "mnuV_Pos" : Fenster.Starten("V_PO", Me.Key)
            Case "mnuV_PosSort" : Fenster.Starten("V_PS", Me.Key)
            Case "mnuV_STK" : Fenster.Starten("V_ST", Me.Key)

            Case "mnuP_Blockverwaltung" : Fenster.Starten("P_BS", Me.Key)
            Case "mnuP_TAEM" : Fenster.Starten("P_TE", Me.Key)
            Case "mnuP_ElementeRedu" : Fenster.Starten("P_ER", Me.Key)
            Case "mnuP_Stapelverarbeitung" : Fenster.Starten("P_SV", Me.Key)
            Case "mnuP_Bohrlochliste" : Fenster.Starten("P_CN", Me.Key)
            Case "mnuP_AttListe" : Fenster.Starten("P_AL", Me.Key)
            Case "mnuP_Design" : Fenster.Starten("P_DE", Me.Key)

            Case "mnuP_BKS" : Fenster.Starten("P_BK", Me.Key)

            Case "mnuO_Layer" : Fenster.Starten("O_LA", Me.Key)
            Case "mnuO_LayerSeite" : Fenster.Starten("O_LS", Me.Key)
            Case "mnuO_Einstellungen" : Fenster.Starten("O_EI", Me.Key)
            Case "mnuO_Maßstab" : Fenster.Starten("O_MA", Me.Key)
            Case "mnuO_RefListe" : Fenster.Starten("O_RE", Me.Key)
            Case "mnuO_EinListe" : Fenster.Starten("O_PE", Me.Key)

            ' Reached for any clicked item whose Name matches none of the cases above. It only
            ' shows the message and starts nothing, so a newly added menu item needs its own Case
            ' to have any effect.
            Case Else
                MsgBox("### Interner Fehler: in mnuÜbersicht_ItemClicked fehlt Befehslsnamen!")
        End Select
    End Sub

End Class
End Namespace
