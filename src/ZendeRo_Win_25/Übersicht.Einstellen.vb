Namespace ZendeRo_Win_25
Partial Public Class Übersicht

    ''' <summary>
    ''' Richtet die Übersicht ein: schreibt die Vorgaben der Schalter UE\A_Z_1 … UE\A_O_6 (alle
    ''' sichtbar, nur wenn noch nicht vorhanden), füllt den Baum L mit dem Stamm "A_", den Gruppen
    ''' A_Z_, A_3_, A_S_, A_B_, A_M_, A_V_, A_P_, A_O_ und je einem Knoten pro Schaltfläche (Text wie
    ''' im BricsCAD-Menü) und zeigt die Schaltflächen mit AnzeigeAK. Was die Programmart nicht
    ''' enthält, fehlt im Baum und ist ausgeblendet: die Gruppe 3D² und Design nur bei ProgArtWahl 2,
    ''' die 3D-Bemaßungen und Ansicht nur ab ProgArtWahl 1.
    ''' </summary>
    Private Sub ÜbersichtEinstellen()
        Dim Art As Short = Programm.ProgArtWahl
        Dim Tipps As Boolean = CBool(Reg.Lesen("O_EI", "mTT"))
        Dim Gruppen()() As Object = {
            New Object() {"A_Z_", Sp.Ues(1), True,
                New ToolStripItem() {mnuZ_Bohrung, mnuZ_Gewinde, mnuZ_Nuten, mnuZ_Senkungen, mnuZ_Einstiche, mnuZ_Mittellinie, mnuZ_Schraffur, mnuZ_Radius, mnuZ_Fase},
                New String() {Sp.Bo(0), Sp.Ge(0), Sp.Nu(0), Sp.Se(0), Sp.Eins(0), Sp.Lin(0), Sp.SRA(0), Sp.Rad(0), Sp.Fas(0)}},
            New Object() {"A_3_", Sp.Ues(2), Art = 2,
                New ToolStripItem() {mnu3_Bohrung, mnu3_Gewinde, mnu3_GewindeZapfen, mnu3_NutenTaschen, mnu3_Senkungen, mnu3_Einstich, mnu3_Text, mnu3_Freistich, mnu3_Rändeln, mnu3_Zentrierbohrung, mnu3_Bohrbild, mnu3_GewindeEcht},
                New String() {Sp.BO3(0), Sp.GE3(0), Sp.GZ3(0), Sp.NT3(0), Sp.SE3(0), Sp.EI3(0), Sp.TE3(0), Sp.FR3(0), Sp.RA3(0), Sp.ZE3(0), Sp.BB3(0), Sp.GC3(0)}},
            New Object() {"A_S_", Sp.Ues(3), True,
                New ToolStripItem() {mnuS_OFZ, mnuS_TEXT, mnuS_FLT, mnuS_SCHweisszeichen, mnuS_Kantensymbol, mnuS_Freistich, mnuS_Rändeln, mnuS_Zentrierbohrung},
                New String() {Sp.OFZ(0), Sp.Text(0), Sp.FLT(0), Sp.Schw(0), Sp.Ka(0), Sp.Fre(0), Sp.Rae(0), Sp.Zen(0)}},
            New Object() {"A_B_", Sp.Ues(4), True,
                New ToolStripItem() {mnuB_LinearHorVer, mnuB_LinearGedr, mnuB_Radius, mnuB_Durchmesser, mnuB_Winkel, mnuB_WinkelP, mnuB_Bogen, mnuB_Basis, mnuB_Weiter, mnuB_HalbSchnitt,
                                     mnuB_Linear3D, mnuB_Radius3D, mnuB_Durchmesser3D, mnuB_Winkel3D, mnuB_Sort, mnuB_Bruch, mnuB_BruchEntfernen, mnuB_StilPmSetzen, mnuB_Textbearbeitung, mnuB_Toleranz, mnuB_ToleranzListe},
                New String() {Sp.Bem(1), Sp.Bem(2), Sp.Bem(3), Sp.Bem(4), Sp.Bem(5), Sp.Bem(21), Sp.Bem(6), Sp.Bem(7), Sp.Bem(8), Sp.Bem(9),
                              Sp.Bem(11), Sp.Bem(12), Sp.Bem(13), Sp.Bem(14), Sp.Bem(15), Sp.Bem(38), Sp.Bem(39), Sp.Bem(36), Sp.BT(0), Sp.Tol(0), Sp.Tol(22)}},
            New Object() {"A_M_", Sp.Ues(5), True,
                New ToolStripItem() {mnuM_Scheibe, mnuM_Sicherung, mnuM_Mutter, mnuM_Zylinderschraube, mnuM_Sechskantschraube, mnuM_Senkschrauben, mnuM_GeStift, mnuM_Sicherungsringe, mnuM_Feder, mnuM_Profil, mnuM_Kugellager, mnuM_Bolzen, mnuM_Zahn},
                New String() {Sp.Sch(0), Sp.SSI(0), Sp.Mu(0), Sp.SI(0), Sp.SA(0), Sp.SS(0), Sp.GS(0), Sp.SiRi(0), Sp.Fed(0), Sp.Pro(0), Sp.Wälz(0), Sp.BZ(0), Sp.ZA(0)}},
            New Object() {"A_V_", Sp.Ues(6), True,
                New ToolStripItem() {mnuV_Neu, mnuV_Rahmen, mnuV_Ansicht, mnuV_Öffnen, mnuV_DatenEditor, mnuV_Pos, mnuV_STK},
                New String() {Sp.ND(0), Sp.Ra(0), Sp.An(0), Sp.ZPv(0), Sp.DE(0), Sp.PosER(0), Sp.PosSt(0)}},
            New Object() {"A_P_", Sp.Ues(7), True,
                New ToolStripItem() {mnuP_Blockverwaltung, mnuP_TAEM, mnuP_ElementeRedu, mnuP_Stapelverarbeitung, mnuP_Bohrlochliste, mnuP_AttListe, mnuP_Design, mnuP_BKS},
                New String() {Sp.BuS(0), Sp.Te(0), Sp.ER(0), Sp.SV(0), Sp.CNC(0), Sp.ATT(0), Sp.Des(0), Sp.BKS(0)}},
            New Object() {"A_O_", Sp.Ues(8), True,
                New ToolStripItem() {mnuO_Layer, mnuO_LayerSeite, mnuO_Einstellungen, mnuO_Maßstab, mnuO_RefListe, mnuO_EinListe},
                New String() {Sp.La(0), Sp.LS(0), Sp.EiSt(0), Sp.Mass(0), Sp.Ref(0), Sp.PosEi(0)}}}

        ' Schaltflächen, die es nur in einer höheren Programmart gibt, wie AnzeigeAK sie liest.
        Dim NurAb As New Dictionary(Of String, Short) From {
            {"A_B_11", 1}, {"A_B_12", 1}, {"A_B_13", 1}, {"A_B_14", 1}, {"A_V_3", 1}, {"A_P_7", 2}}

        L.BeginUpdate()
        L.Nodes.Clear()
        Dim Stamm As TreeNode = L.Nodes.Add("A_", Sp.Ues(0))

        For Each Gruppe As Object() In Gruppen
            Dim GruppenName As String = CStr(Gruppe(0))
            Dim Schalter() As ToolStripItem = CType(Gruppe(3), ToolStripItem())
            Dim Texte() As String = CType(Gruppe(4), String())
            Dim Knoten As TreeNode = Nothing

            If CBool(Gruppe(2)) Then Knoten = Stamm.Nodes.Add(GruppenName, CStr(Gruppe(1)))
            For i As Integer = 0 To Schalter.Length - 1
                Dim KnotenName As String = GruppenName & (i + 1).ToString
                Reg.Vorgabe(Key, KnotenName, True)
                If Knoten Is Nothing OrElse (NurAb.ContainsKey(KnotenName) AndAlso Art < NurAb(KnotenName)) Then
                    Schalter(i).Visible = False
                Else
                    Knoten.Nodes.Add(KnotenName, Texte(i)).Checked = CBool(Reg.Lesen(Key, KnotenName))
                    If Tipps Then Schalter(i).ToolTipText = Texte(i)
                End If
            Next
        Next
        If Art <> 2 Then mnu3_Separator.Visible = False
        If Tipps Then
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsStartBcad.ToolTipText = Sp.A(30)
        End If
        ' Aus heißt keine Tooltips, auch nicht die Texte des Designers (AutoToolTip).
        mnuÜbersicht.ShowItemToolTips = Tipps
        mnuTS.ShowItemToolTips = Tipps

        Stamm.Expand()
        L.EndUpdate()

        AnzeigeAK()

        ' AnzeigeAK leitet die Gruppenhaken aus der Sichtbarkeit ab, die vor dem ersten Anzeigen
        ' des Fensters immer False ist; im Baum zählen daher die Haken der Schaltflächen.
        Dim Irgendeine As Boolean = False
        For Each Knoten As TreeNode In Stamm.Nodes
            Knoten.Checked = False
            For Each Blatt As TreeNode In Knoten.Nodes
                If Blatt.Checked Then Knoten.Checked = True
            Next
            If Knoten.Checked Then Irgendeine = True
        Next
        Stamm.Checked = Irgendeine
    End Sub

End Class
End Namespace
