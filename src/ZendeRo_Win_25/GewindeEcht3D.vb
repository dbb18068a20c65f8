' Builds a true 3D thread as a solid, either an external thread on a shaft or an internal thread
' in a through or blind hole, for metric or trapezoidal series, and stores every form setting
' under Key. Load fills the controls from stored settings while aktuall is False, so the change
' handlers that fire during loading neither persist values nor recalculate. After that, each
' handler writes its control back and then calls EingabePrüfen, AnzeigeAK or TolBerechnen to keep
' lengths, chamfers, tolerance and correction consistent. Erstellen reads the stored browser
' position and passes the matching thread list to ErstellenGewindeBolzen or
' ErstellenGewindeMutter. Both fill the point table cP, sweep a thread profile along a helix
' through generated Lisp, trim and combine solids, and finish through erstellenEnde.
Imports BricscadDb

Namespace ZendeRo_Win_25
Public Class GewindeEcht3D
    ''' <summary>
    ''' Prefix for every stored setting of this form; the same string is passed to Fenster.Anpassen
    ''' and Fenster.GrößeSichern so the window geometry is kept under it too.
    ''' </summary>
    Public Const Key As String = "3_GC"
    ''' <summary>
    ''' Form kann vom Anwender geändert werden,
    ''' solange das Programm durch Lade Prozeduren läuft auf False
    ''' </summary>
    Public aktuall As Boolean
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' Runs in a fixed order: defaults, captions, tooltips, then the tree, the thread list, the
    ''' values and finally the layout. aktuall is still False here (its field default), so none of
    ''' the controls' change handlers write anything while values are assigned.
    ''' </summary>
    Private Sub Gewinde3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 450)
        Reg.Vorgabe(Key, "Wmax", 780)
        Reg.Vorgabe(Key, "Hmin", 630)
        Reg.Vorgabe(Key, "Hmax", 650)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "LGe", False)
        Reg.Vorgabe(Key, "POS_Browser", "DIN13W")
        ' The KBEZ_ key is built from the stored browser position, so each thread family keeps its
        ' own selected list index; POS_Browser must therefore be defaulted on the line above
        ' first.
        Reg.Vorgabe(Key, "KBEZ_" & Reg.Lesen(Key, "POS_Browser"), 0)
        Reg.Vorgabe(Key, "LGe", False)
        Reg.Vorgabe(Key, "LG", "5,0")
        Reg.Vorgabe(Key, "LGG", "10,0")
        Reg.Vorgabe(Key, "LGS", "15,0")
        Reg.Vorgabe(Key, "GA", 0)
        Reg.Vorgabe(Key, "F1", "0,0")
        Reg.Vorgabe(Key, "F2", "0,0")
        Reg.Vorgabe(Key, "aGG", 1)
        Reg.Vorgabe(Key, "L3PosDIN13W", 0)
        Reg.Vorgabe(Key, "L3PosDIN13GD", 0)
        Reg.Vorgabe(Key, "L3PosDIN13GS", 0)

        Me.Text = Sp.GC3(0) & Definitionen.Programm.Überschrift

        L2_T.Text = Sp.GC3(1)
        Lg_T.Text = Sp.GC3(2)
        Lg_BG_T.Text = "Bohrungslänge bis Grund (BG)"
        Lg_BS_T.Text = "Bohrungslänge bis Spitze  (BS)"
        GA.Text = Sp.GC3(3)
        GA0.Text = Sp.GC3(5)
        GA1.Text = Sp.GC3(7)
        GA2.Text = Sp.GC3(9)
        LGe.Text = Sp.GC3(11)
        F1_T.Text = Sp.GC3(12)
        F2_T.Text = Sp.GC3(14) & " (am Einfügepunkt)"
        aGG_T.Text = Sp.GC3(16)

        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)
        KorrekturMaßT.Text = "Korrekturmaß"
        DezAnzeigeT.Text = Sp.AL3(4)

        ' Hidden while it is being filled; the tooltip branch below also decides whether the
        ' control box and the video menu entry appear.
        Me.Visible = False
        If Reg.Lesen("O_EI", "mTT") Then
            Me.ControlBox = True
            TT.Active = True
            TT.SetToolTip(L1, Sp.GC3(19))
            TT.SetToolTip(GA, Sp.GC3(4))
            TT.SetToolTip(GA0, Sp.GC3(6))
            TT.SetToolTip(GA1, Sp.GC3(8))
            TT.SetToolTip(GA2, Sp.GC3(10))
            TT.SetToolTip(F1_T, Sp.GC3(13))
            TT.SetToolTip(F2_T, Sp.GC3(15))
            TT.SetToolTip(aGG_T, Sp.GC3(17))
            TT.SetToolTip(InfoBild, Sp.A(67))
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            TT.SetToolTip(BrowserMGT, Sp.A(108))
            mnuTsOK0.ToolTipText = "Fügt das gewählte 3D² Echtgewinde in den Festkörper ein."
            mnuTsOK1.ToolTipText = "Fügt das gewählte 3D² Echtgewinde in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch das gewählte 3D² Echtgewinde."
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

        ' BrowserAnzeige has to select a node first, because GewindeListeLaden, AnzeigeAK and the
        ' Select Case blocks elsewhere all read L1.SelectedNode.Name.
        Call BrowserAnzeige()
        LGe.Checked = Reg.Lesen(Key, "LGe")
        ' LGe is set before the list is loaded; the list load then restores the stored index for
        ' the current family.
        Call GewindeListeLaden()
        Lg.Value = Reg.Lesen(Key, "LG")
        Lg_BG.Value = Reg.Lesen(Key, "LGG")
        Lg_BS.Value = Reg.Lesen(Key, "LGS")
        ' Stored values 0, 1 and 2 map onto the three radio buttons; any other value leaves all
        ' three as they are in the form.
        Select Case CInt(Reg.Lesen(Key, "GA"))
            Case 0
                GA0.Checked = True
            Case 1
                GA1.Checked = True
            Case 2
                GA2.Checked = True
        End Select
        F1.Value = Reg.Lesen(Key, "F1")
        F2.Value = Reg.Lesen(Key, "F2")
        aGG.Value = Reg.Lesen(Key, "aGG")
        Ha.Checked = Reg.Lesen("O_EI", "Ha3D")
        Ma.Checked = Reg.Lesen("O_EI", "Ma3D")
        De.Value = Reg.Lesen("O_EI", "De3D")

        mnuTS.Cursor = Cursors.Hand

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' The decimal places are applied before TolBerechnen so that the first values displayed
        ' already use the stored precision.
        Call DezimalstellenAnzeigeEinstellen()

        Call Fu.BrowserUmschaltenMitBilderText(Me, L1, ImageListGewindeEcht, 80, BrowserMGT, True)
        Call AnzeigeAK()
        ' The window is sized and placed only after every control is filled, and before aktuall
        ' becomes True, so the Resize and Move handlers do not store the intermediate sizes.
        Call Fenster.Anpassen(Me, Key, 4)
        Call TolBerechnen()

        ' From here on the change handlers act on user edits.
        aktuall = True
    End Sub

    ''' <summary>
    ''' Runs after the form is visible; the short pause and the disabled form keep input away while
    ''' the two line display toggles are applied from the stored checkbox states.
    ''' </summary>
    Private Sub GewindeEcht3D_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        Call Fu.Anhalten(0.1)
        Me.Enabled = False
        HilfslinieEinAus(Ha)
        MittellinieEinAus(Ma)
        Me.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Gewinde3D_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Call HilfeDateiStart("3d2_echtgewinde.html")
    End Sub
    Private Sub GewindeEcht3D_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Position is forwarded only once loading has finished, so the placement done in Load is
        ' not treated as a user move.
        If aktuall Then Call Fenster.Schieben(Me)
    End Sub
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        ' The splitter position and window size are saved only after loading, so the layout
        ' applied by Fenster.Anpassen is not written back as if the user had chosen it.
        If aktuall Then Call Fenster.GrößeSichern(Me, Key)
    End Sub
    Private Sub GewindeEcht3D_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then Call Fenster.GrößeSichern(Me, Key)
    End Sub
    Private Sub GewindeEcht3D_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' When the pin option is checked, the escape control leaves the form open.
        If Not mnuTsFix.Checked Then Me.Close()
    End Sub
    Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click
        Call Fu.BrowserUmschaltenMitBilderText(Me, L1, ImageListGewindeEcht, 80, BrowserMGT, False)
    End Sub
    ''' <summary>
    ''' Rebuilds the five tree entries and reselects the stored one. The node keys (DIN13W, DIN13GD,
    ''' DIN13GS, DIN103W, DIN103D) are the same strings that every Select Case in this form tests.
    ''' </summary>
    Private Sub BrowserAnzeige()
        L1.Nodes.Clear()
        L1.Nodes.Add("DIN13W", Sp.A(16) & " - Welle", 0, 0)
        L1.Nodes.Add("DIN13GD", Sp.A(16) & " - Durchgangsgewinde", 1, 1)
        L1.Nodes.Add("DIN13GS", Sp.A(16) & " - Sacklochgewinde", 2, 2)
        L1.Nodes.Add("DIN103W", Sp.A(60) & " - Welle", 3, 3)
        L1.Nodes.Add("DIN103D", Sp.A(60) & " - Durchgangsgewinde", 4, 4)

        ' If the stored key matches none of the five nodes, Find returns an empty array and
        ' NewNode(0) throws, which sends control to the fallback below.
        Dim s As String = CStr(Reg.Lesen(Key, "POS_Browser"))

        Dim NewNode() As TreeNode

        Try
            NewNode = L1.Nodes.Find(s, True)
            L1.SelectedNode = NewNode(0)
        Catch ex As Exception
            ' Fallback: the first node is selected and stored. aktuall is cleared around the
            ' selection so that L1_AfterSelect does not reload lists partway through, and is then
            ' restored to its earlier value.
            Dim Neue_aktuall As Boolean = aktuall
            aktuall = False
            L1.SelectedNode = L1.Nodes.Item(0)
            Reg.Schreiben(Key, "POS_Browser", L1.SelectedNode.Name)
            aktuall = Neue_aktuall
        End Try

    End Sub
    ''' <summary>
    ''' Only acts after loading. The order matters: POS_Browser is written first because
    ''' GewindeListeLaden reads the KBEZ_ key for the new family, and AnzeigeAK then rebuilds L3 for
    ''' the new node before the lengths and tolerance are recalculated.
    ''' </summary>
    Private Sub L1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L1.AfterSelect
        If aktuall Then
            Reg.Schreiben(Key, "POS_Browser", L1.SelectedNode.Name)
            ' Clearing aktuall stops the L2 and L3 index handlers from writing while the lists are
            ' rebuilt. EingabePrüfen sets it back to True when it finishes.
            aktuall = False
            Call GewindeListeLaden()
            Call AnzeigeAK()
            ' Mode 3 recomputes the drill tip depth and clamps both chamfers to the new nominal
            ' radius.
            Call EingabePrüfen(3)
            Call TolBerechnen()
            aktuall = True
        End If
    End Sub
    Private Sub L1_DoubleClick(sender As Object, e As EventArgs) Handles L1.DoubleClick
        Call Erstellen(0)
    End Sub
    Private Sub LGe_CheckedChanged(sender As Object, e As EventArgs) Handles LGe.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "LGe", LGe.Checked)
            Call TolBerechnen()
        End If
    End Sub
    Private Sub L2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L2.SelectedIndexChanged
        If aktuall Then
            ' Saved under the KBEZ_ key of the current family, so switching families later
            ' restores a separate index for each one.
            Reg.Schreiben(Key, "KBEZ_" & Reg.Lesen(Key, "POS_Browser"), L2.SelectedIndex)
            Call EingabePrüfen(3)
            Call TolBerechnen()
        End If
    End Sub
    Private Sub L3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L3.SelectedIndexChanged
        If aktuall Then
            ' The tolerance index is stored per node name, matching the L3Pos keys that Load
            ' defaults and AnzeigeAK reads back.
            Reg.Schreiben(Key, "L3Pos" & L1.SelectedNode.Name, L3.SelectedIndex)
            Call TolBerechnen()
        End If
    End Sub
    ''' <summary>
    ''' Each length and chamfer input passes its own mode number to EingabePrüfen: 0 thread length,
    ''' 1 depth to the bottom, 2 depth to the tip, 4 and 5 the two chamfers.
    ''' </summary>
    Private Sub Lg_ValueChanged(sender As Object, e As EventArgs) Handles Lg.ValueChanged
        If aktuall Then Call EingabePrüfen(0)
    End Sub
    Private Sub G1_M1_Click(sender As Object, e As EventArgs) Handles G1_M1.Click
        If aktuall Then Call Eingabe_Messen(Me, Lg)
    End Sub
    Private Sub Lg_BG_ValueChanged(sender As Object, e As EventArgs) Handles Lg_BG.ValueChanged
        If aktuall Then Call EingabePrüfen(1)
    End Sub
    ''' <summary>
    ''' After a measurement the tip depth is recalculated straight away, because the measured value
    ''' may not raise ValueChanged while aktuall is True.
    ''' </summary>
    Private Sub Lg_BG_M_Click(sender As Object, e As EventArgs) Handles Lg_BG_M.Click
        If aktuall Then
            Call CAD.Eingabe_Messen(Me, Lg_BG)
            Call EingabePrüfen(1)
        End If
    End Sub
    Private Sub Lg_BS_ValueChanged(sender As Object, e As EventArgs) Handles Lg_BS.ValueChanged
        If aktuall Then Call EingabePrüfen(2)
    End Sub
    Private Sub Lg_BS_M_Click(sender As Object, e As EventArgs) Handles Lg_BS_M.Click
        If aktuall Then
            Call CAD.Eingabe_Messen(Me, Lg_BS)
            Call EingabePrüfen(2)
        End If
    End Sub
    Private Sub G1_M2_Click(sender As Object, e As EventArgs) Handles G1_M2.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, F1)
    End Sub
    Private Sub G1_M3_Click(sender As Object, e As EventArgs) Handles G1_M3.Click
        If aktuall Then Call CAD.Eingabe_Messen(Me, F2)
    End Sub
    ''' <summary>
    ''' Unchecking a radio button also fires CheckedChanged, so each handler acts only for the
    ''' button that became checked. AnzeigeAK then re-enables the chamfer fields according to the
    ''' new choice.
    ''' </summary>
    Private Sub GA0_CheckedChanged(sender As Object, e As EventArgs) Handles GA0.CheckedChanged
        If aktuall And GA0.Checked Then
            Reg.Schreiben(Key, "GA", 0)
            Call AnzeigeAK()
        End If
    End Sub
    Private Sub GA1_CheckedChanged(sender As Object, e As EventArgs) Handles GA1.CheckedChanged
        If aktuall And GA1.Checked Then
            Reg.Schreiben(Key, "GA", 1)
            Call AnzeigeAK()
        End If
    End Sub
    Private Sub GA2_CheckedChanged(sender As Object, e As EventArgs) Handles GA2.CheckedChanged
        If aktuall And GA2.Checked Then
            Reg.Schreiben(Key, "GA", 2)
            Call AnzeigeAK()
        End If
    End Sub
    Private Sub F1_ValueChanged(sender As Object, e As EventArgs) Handles F1.ValueChanged
        If aktuall Then Call EingabePrüfen(4)
    End Sub
    Private Sub F2_ValueChanged(sender As Object, e As EventArgs) Handles F2.ValueChanged
        If aktuall Then Call EingabePrüfen(5)
    End Sub
    Private Sub aGG_ValueChanged(sender As Object, e As EventArgs) Handles aGG.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "aGG", aGG.Value)
    End Sub
    Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
            Call HilfslinieEinAus(Ha)
        End If
    End Sub
    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
            Call MittellinieEinAus(Ma)
        End If
    End Sub
    Private Sub Gewinde3D_InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Call Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
    End Sub
    ''' <summary>
    ''' A new decimal setting changes how values are rounded on screen, so the tolerance text is
    ''' rebuilt as well.
    ''' </summary>
    Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "De3D", De.Value)
            Call DezimalstellenAnzeigeEinstellen()
            Call TolBerechnen()
        End If
    End Sub
    ''' <summary>
    ''' Keeps the length, depth and chamfer fields consistent with one another, then stores all five
    ''' of them. Art selects the rule: 0 thread length edited, 1 bottom depth, 2 tip depth, 3 thread
    ''' size or family changed, 4 and 5 a chamfer edited.
    ''' </summary>
    Private Sub EingabePrüfen(Art As Int16)
        Dim LI As Definitionen.LiGe
        Dim DurchVorHub As Double, MutterAußenDurchmesser As Double
        Dim HubH As Double, HubG As Double, HubS As Double

        Dim LgG As Double = CDbl(Lg_BG.Value)
        Dim LgS As Double = CDbl(Lg_BS.Value)
        Dim LgL As Double

        ' LI is chosen from the selected node: list 1 for the three DIN13 nodes, list 5 for the
        ' two DIN103 nodes.
        LI = Nothing
        LgL = 118.0 ' Spitzenwinkel
        Select Case L1.SelectedNode.Name
            Case "DIN13W", "DIN13GD", "DIN13GS"
                LI = Listen.GewindeListen(1)
            Case "DIN103W", "DIN103D"
                LI = Listen.GewindeListen(5)
        End Select

        ' The drill diameter is the nut minor diameter of the selected list row; half of the nut
        ' major diameter becomes the upper limit for either chamfer.
        DurchVorHub = LI.LG(L2.SelectedIndex).MutterKern
        MutterAußenDurchmesser = LI.LG(L2.SelectedIndex).MutterAußen / 2
        ' HubS is the axial height of a drill point with the angle LgL, which equals radius /
        ' tan(half angle). Example: a drill diameter of 10 gives HubG = 5 and HubH = 5 / sin 59° ≈
        ' 5.833, so HubS = √(34.03 − 25) ≈ 3.004.
        HubH = (DurchVorHub / 2) / Math.Sin(((LgL / 2) * (Math.PI / 180)))
        HubG = DurchVorHub / 2
        HubS = Math.Sqrt(HubH * HubH - HubG * HubG)

        ' Assignments in this block raise the ValueChanged events of the fields. With aktuall
        ' False those handlers do nothing, so the method does not call itself again.
        aktuall = False
        Try
            Select Case Art
                ' A thread longer than the bottom depth pushes the bottom depth, and with it the
                ' tip depth, down. The thread length itself is raised so that it is never shorter
                ' than the sum of both chamfers.
                Case Is = 0
                    If Lg.Value > Lg_BG.Value Then
                        Lg_BG.Value = Lg.Value
                        Lg_BS.Value = CDbl(Lg_BG.Value) + HubS
                    End If
                    If F1.Value + F2.Value > Lg.Value Then Lg.Value = F1.Value + F2.Value
                Case Is = 1
                    Lg_BS.Value = CDbl(Lg_BG.Value) + HubS
                ' Editing the tip depth moves the bottom depth, so that the two always stay
                ' exactly one drill point height apart.
                Case Is = 2
                    Lg_BG.Value = CDbl(Lg_BS.Value) - HubS
                ' After the thread size changes, the tip depth is recomputed for the new drill
                ' diameter, and both chamfers are cut back to the new nominal radius.
                Case Is = 3
                    Lg_BS.Value = CDbl(Lg_BG.Value) + HubS
                    If CDbl(F1.Value) > MutterAußenDurchmesser Then F1.Value = MutterAußenDurchmesser
                    If CDbl(F2.Value) > MutterAußenDurchmesser Then F2.Value = MutterAußenDurchmesser
                Case Is = 4
                    If CDbl(F1.Value) > MutterAußenDurchmesser Then F1.Value = MutterAußenDurchmesser
                Case Is = 5
                    If CDbl(F2.Value) > MutterAußenDurchmesser Then F2.Value = MutterAußenDurchmesser
            End Select
        Catch ex As Exception
            ' If an assignment fails, for example because a value lies outside a field's range,
            ' all five fields are restored from their stored values instead.
            Lg.Value = Reg.Lesen(Key, "Lg")
            Lg_BG.Value = Reg.Lesen(Key, "LgG")
            Lg_BS.Value = Reg.Lesen(Key, "LgS")
            F1.Value = Reg.Lesen(Key, "F1")
            F2.Value = Reg.Lesen(Key, "F2")
        End Try

        ' Stored whether or not the block above failed, so the settings always match what the
        ' fields now show.
        Reg.Schreiben(Key, "Lg", Lg.Value)
        Reg.Schreiben(Key, "LgG", Lg_BG.Value)
        Reg.Schreiben(Key, "LgS", Lg_BS.Value)
        Reg.Schreiben(Key, "F1", F1.Value)
        Reg.Schreiben(Key, "F2", F2.Value)

        aktuall = True
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Call Erstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Call Erstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Call Erstellen(2)
    End Sub
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Dim Buch(0) As String, Kap(0) As String, Web(0) As String
        Buch(0) = "3D-Drucken mit PM mechanical 3D² und BricsCAD"
        Kap(0) = "Beispiel für 3D Drucken anhand des Projekt Scherenaufzug mit Echtgewinde."
        Web(0) = "<iframe width=""1280"" height=""720"" src=""https://www.youtube.com/embed/DHtP-TLLW3w"" title=""3D-Drucken mit PM mechanical 3D² und BricsCAD"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"
        Video.Anzeigen(Me.Text, Buch, Kap, Web)
    End Sub
    ''' <summary>
    ''' Reapplies the window layout after the expand option is toggled, but only once loading has
    ''' finished.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Call Fenster.Anpassen(Me, Key, 4)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the expand option, this is stored and applied even while aktuall is False.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call Fenster.Anpassen(Me, Key, 4)
    End Sub
    ''' <summary>
    ''' aktuall is cleared around minimizing, so the Resize handler does not save the minimized size
    ''' as the window size.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Call HilfeDateiStart("3d2_echtgewinde.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Derives the diameter correction (KorrekturMaß) and the tolerance text from the L3 entry. Two
    ''' letters such as 6g are looked up as a tolerance class; any other entry is treated as a
    ''' numeric offset in the form's number format. ErstellenGewindeBolzen and
    ''' ErstellenGewindeMutter add the correction to every diameter.
    ''' </summary>
    Private Sub TolBerechnen()

        If Reg.Lesen(Key, "L3Pos") = "" Then
            Dim Gr As String
            Dim Lage As String
            ' The nominal size is cut out of the list text. Example: "M 10x1" gives "10x1"; InStr
            ' finds the x at position 3 (1-based), so Tn becomes "10". A DIN103 entry such as "TR
            ' 20x4" keeps a leading space, " 20", which CDbl still reads.
            Dim Tn As String = L2.Text.Substring(2)
            Dim E As Int16 = InStr(Tn, "x")
            If E <> 0 Then Tn = Tn.Substring(0, E - 1)
            Dim Tol As Definitionen.Toleranz

            If L3.Text = "" Then
                TolInfo.Text = "keine Toleranz gewählt!"
                KorrekturMaß.Value = 0
            Else
                ' For a two-character class such as "6g", the first character is the grade and the
                ' second the position letter; both are passed with the nominal size to the
                ' tolerance lookup.
                If L3.Text.Length = 2 Then
                    Lage = L3.Text.Substring(1, 1)
                    Gr = L3.Text.Substring(0, 1)
                    Tol = Listen.ListenToleranzen(Tn, Lage, Gr)
                    TolInfo.Text = Sp.Tol(14).PadRight(15, ".") & ": " & String.Format("{0:N3}", Tol.Größtmaß) & " / " & Sp.Tol(12).PadRight(15, ".") & ": " & String.Format("{0:N3}", Tol.OberesAbmaß) & vbNewLine &
                               Sp.Tol(15).PadRight(15, ".") & ": " & String.Format("{0:N3}", Tol.Kleinstmaß) & " / " & Sp.Tol(13).PadRight(15, ".") & ": " & String.Format("{0:N3}", Tol.UnteresAbmaß) & vbNewLine &
                               Sp.Tol(58).PadRight(15, ".") & ": " & String.Format("{0:N3}", Tol.Kleinstmaß + ((Tol.Größtmaß - Tol.Kleinstmaß) / 2))
                    ' The correction moves the nominal size to the middle of the tolerance zone.
                    ' Example: with a nominal size of 10, a largest size of 9.974 and a smallest
                    ' size of 9.794, the middle is 9.884 and the correction is 10 − 9.884 = 0.116.
                    KorrekturMaß.Value = Tol.Nennmaß - (Tol.Kleinstmaß + ((Tol.Größtmaß - Tol.Kleinstmaß) / 2))
                Else
                    ' A numeric entry such as "-0,1" is used directly as the correction, and the
                    ' text shows the nominal size together with nominal size plus offset.
                    TolInfo.Text = Sp.GC3(1).PadRight(20, ".") & ": " & String.Format("{0:N3}", CDbl(Tn)) & vbNewLine &
                               Sp.Tol(58).PadRight(20, ".") & ": " & String.Format("{0:N3}", CDbl(Tn) + CDbl(L3.Text))
                    KorrekturMaß.Value = CDec(L3.Text)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refills L2 with the sizes of the family selected in L1 and shows the matching picture. Both
    ''' DIN103 nodes reuse the DIN13 pictures.
    ''' </summary>
    Sub GewindeListeLaden()
        Dim Anzeige As String = ""

        Dim LI As Definitionen.LiGe
        Dim Satz As Int16

        Dim GT As Int16

        L2.Items.Clear()

        ' GT picks the thread list (1 or 5). A node name outside the five cases leaves GT at 0.
        Select Case L1.SelectedNode.Name
            Case "DIN13W"
                GT = 1
                Call BildAnzeigen("EchtgewindeDIN13_W.wmf", InfoBild, True, False)
            Case "DIN13GD"
                GT = 1
                Call BildAnzeigen("EchtgewindeDIN13_BD.wmf", InfoBild, True, False)
            Case "DIN13GS"
                GT = 1
                Call BildAnzeigen("EchtgewindeDIN13_BS.wmf", InfoBild, True, False)
            Case "DIN103W"
                GT = 5
                Call BildAnzeigen("EchtgewindeDIN13_W.wmf", InfoBild, True, False)
            Case "DIN103D"
                GT = 5
                Call BildAnzeigen("EchtgewindeDIN13_BD.wmf", InfoBild, True, False)
        End Select
        LI = Listen.GewindeListen(GT)

        ' Each entry is the prefix "M " or "TR " followed by the size field of the list row.
        ' TolBerechnen relies on the prefix plus one space when it cuts the size back out.
        For Satz = 0 To LI.Anzahl - 1
            Select Case GT
                Case Is = 1 '= G(M) M
                    Anzeige = "M " & LI.LG(Satz).nd
                Case Is = 5 '= G(Tr) TR
                    Anzeige = "TR " & LI.LG(Satz).nd
                Case Else
                    MsgBox("Fehler ##666##")
            End Select
            L2.Items.Add(Anzeige)
        Next Satz
        ' Restores the index stored for the current family. Setting it raises
        ' L2_SelectedIndexChanged, which writes and recalculates only while aktuall is True.
        L2.SelectedIndex = Reg.Lesen(Key, "KBEZ_" & Reg.Lesen(Key, "POS_Browser"))
    End Sub
    ''' <summary>
    ''' Enables the input groups and fills the tolerance choices for the selected node. MyBool holds
    ''' one switch per control group, as its inline comments list. Defaults: the first chamfer only
    ''' when no thread runout is chosen, the second chamfer and the runout choice always on, the
    ''' depth fields off.
    ''' </summary>
    Public Sub AnzeigeAK()
        Dim L3Array() As String
        Dim MyBool(5) As Boolean

        Dim g As Int16

        ' The end chamfer and the thread runout exclude each other. The builder for external
        ' threads applies the same rule, since Gf1 is False whenever a runout is chosen.
        MyBool(0) = GA0.Checked ' F1_T und F1 und G1_M2
        MyBool(1) = True ' F2_T und F2 und G1_M3
        MyBool(2) = True ' GA
        MyBool(3) = False 'Lg_BG_T, Lg_BG und Lg_BG_M
        MyBool(4) = False 'Lg_BS_T, Lg_BS und Lg_BS_M 
        MyBool(5) = False 'L3 und TolInfo

        ' External threads list lower-case classes and negative offsets, internal threads
        ' upper-case classes and positive offsets; the empty first entry means no tolerance. Only
        ' the blind-hole node enables the two depth fields and disables the first chamfer.
        Select Case L1.SelectedNode.Name
            Case "DIN13W"
                L3Array = {"", "6e", "8e", "6f", "4g", "6g", "8g", "4h", "6h", "-0,05", "-0,1", "-0,15", "-0,2", "-0,3", "-0,4", "-0,5", "-0,7", "-1,0"}
                MyBool(5) = True
            Case "DIN13GD"
                MyBool(0) = True
                MyBool(2) = False
                MyBool(5) = True
                L3Array = {"", "6G", "7G", "4H", "5H", "6H", "7H", "+0,05", "+0,1", "+0,15", "+0,2", "+0,3", "+0,4", "+0,5", "+0,7", "+1,0"}
            Case "DIN13GS"
                MyBool(0) = False
                MyBool(3) = True
                MyBool(4) = True
                MyBool(5) = True
                L3Array = {"", "6G", "7G", "4H", "5H", "6H", "7H", "+0,05", "+0,1", "+0,15", "+0,2", "+0,3", "+0,4", "+0,5", "+0,7", "+1,0"}
            Case "DIN103W"
                L3Array = {"", "7e", "8e", "-0,05", "-0,1", "-0,15", "-0,2", "-0,3", "-0,4", "-0,5", "-0,7", "-1,0", "-1,5", "-2,0"}
                MyBool(5) = True
            Case "DIN103D"
                L3Array = {"", "7H", "8H", "+0,05", "+0,1", "+0,15", "+0,2", "+0,3", "+0,4", "+0,5", "+0,7", "+1,0", "+1,5", "+2,0"}
                MyBool(0) = True
                MyBool(2) = False
                MyBool(5) = True
        End Select
        F1_T.Enabled = MyBool(0) : G1_M2.Enabled = MyBool(0) : F1.Enabled = MyBool(0)
        F2_T.Enabled = MyBool(1) : G1_M3.Enabled = MyBool(1) : F2.Enabled = MyBool(1)
        GA.Enabled = MyBool(2)
        Lg_BG_T.Enabled = MyBool(3) : Lg_BG.Enabled = MyBool(3) : Lg_BG_M.Enabled = MyBool(3)
        Lg_BS_T.Enabled = MyBool(4) : Lg_BS.Enabled = MyBool(4) : Lg_BS_M.Enabled = MyBool(4)

        ' L3 and TolInfo become visible only if the selected case turned the switch on; all five
        ' shown cases do so.
        L3.Visible = MyBool(5)
        TolInfo.Visible = MyBool(5)
        L3.Items.Clear()
        If MyBool(5) Then
            For g = 0 To L3Array.Length - 1
                L3.Items.Add(L3Array(g))
            Next
            ' Restores the tolerance index stored for this node. A stored index beyond the rebuilt
            ' list, or a failed read, falls back to the empty entry at index 0.
            Try
                L3.SelectedIndex = Reg.Lesen(Key, "L3Pos" & L1.SelectedNode.Name)
            Catch ex As Exception
                L3.SelectedIndex = 0
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Applies the stored decimal count to the five length and chamfer inputs. The correction and
    ''' the tolerance display are not affected.
    ''' </summary>
    Sub DezimalstellenAnzeigeEinstellen()
        Dim Ds As Decimal = Reg.Lesen("O_EI", "De3D")
        Lg.DecimalPlaces = Ds
        F1.DecimalPlaces = Ds
        F2.DecimalPlaces = Ds
        Lg_BG.DecimalPlaces = Ds
        Lg_BS.DecimalPlaces = Ds

    End Sub
    ''' <summary>
    ''' Dispatches on the stored browser position, which L1_AfterSelect keeps equal to the selected
    ''' node. The W nodes build an external thread, and the GD, GS and D nodes build an internal
    ''' thread. WieErstellen is passed through unchanged as the creation mode (0 single, 1 repeated,
    ''' 2 replace block, matching the three menu entries).
    ''' </summary>
    Private Sub Erstellen(WieErstellen As Int16)

        Dim LI As Definitionen.LiGe
        Dim Art As String = CStr(Reg.Lesen(Key, "POS_Browser"))
        Select Case Art
            Case "DIN13W"
                LI = Listen.GewindeListen(1)
                Call ErstellenGewindeBolzen(WieErstellen, LI, Art)
            Case "DIN13GD"
                LI = Listen.GewindeListen(1)
                Call ErstellenGewindeMutter(WieErstellen, LI, Art)
            Case "DIN13GS"
                LI = Listen.GewindeListen(1)
                Call ErstellenGewindeMutter(WieErstellen, LI, Art)
            Case "DIN103W"
                LI = Listen.GewindeListen(5)
                Call ErstellenGewindeBolzen(WieErstellen, LI, Art)
            Case "DIN103D"
                LI = Listen.GewindeListen(5)
                Call ErstellenGewindeMutter(WieErstellen, LI, Art)
            Case Else
                MsgBox("Fehler in der Art")
        End Select
    End Sub
    ''' <summary>
    ''' Builds an external thread. The profile is drawn in the plane, turned upright and moved to
    ''' the major radius, and a generated Lisp command then draws a helix and extrudes the profile
    ''' along it. The resulting solid is trimmed to the thread length, copied for multi-start
    ''' threads, given the optional runout, chamfers and outer sleeve, and finally marked with an
    ''' axis line and circles.
    ''' </summary>
    Private Sub ErstellenGewindeBolzen(mitAuswahl As Int16, LI As Definitionen.LiGe, Art As String)
        Dim LaufIndex As Int16
        Dim cP(30, 3) As Double
        Dim ScType As Integer
        Dim DrehWinkel As Double, Helix As String, LA As Double
        Dim Gf1 As Boolean, Gf2 As Boolean, Weg As Int16
        Dim ArrA As Object, ArrAS As String(), ArrAG As String()
        Dim TRa1 As Double, TRa2 As Double, TRa3 As Double, TRa4 As Double, TRa5 As Double, TRa6 As Double
        Dim A45M As Double, Erl As String
        Dim Gewinde As Boolean, Hüllkreis As Double

        Weg = L2.SelectedIndex
        Erl = ""

        ' ScType of -1 skips all geometry below. erstellenEnde is then not reached either.
        ScType = ErstellenStart(Me, mnuTsFix)
        Hüllkreis = Reg.Lesen("O_EI", "MlÜs")

        Dim AR1 As Double, AR2 As Double, AR3 As Double, KR2 As Double

        ' A nonzero correction is added to each diameter before it is halved. Example: a major
        ' diameter of 10 with a correction of 0.116 gives a radius of 5.058.
        If KorrekturMaß.Value <> 0 Then
            AR1 = (LI.LG(Weg).MutterAußen + CDbl(KorrekturMaß.Value)) / 2
            AR2 = (LI.LG(Weg).MutterKern + CDbl(KorrekturMaß.Value)) / 2
            AR3 = (LI.LG(Weg).BolzenAußen + CDbl(KorrekturMaß.Value)) / 2
            KR2 = (LI.LG(Weg).BolzenKern + CDbl(KorrekturMaß.Value)) / 2
        Else
            AR1 = LI.LG(Weg).MutterAußen / 2
            AR2 = LI.LG(Weg).MutterKern / 2
            AR3 = LI.LG(Weg).BolzenAußen / 2
            KR2 = LI.LG(Weg).BolzenKern / 2
        End If

        Dim L As Double = Lg.Value, LÜ As Double
        Dim Fase1 As Double = F1.Value, Fase2 As Double = F2.Value
        Dim Steigung As Double

        Steigung = LI.LG(Weg).P
        LÜ = Steigung / 2
        A45M = 0.1443 * Steigung

        ' aGG1 is the number of helix turns. The helix spans L + Steigung, and each turn advances
        ' one pitch times the number of starts. Example: L = 20, pitch 1.5 and two starts give
        ' 21.5 / 1.5 / 2 ≈ 7.17 turns.
        Dim aGG1 As Double = (L + Steigung) / Steigung / aGG.Value
        ' Gewinde is True for either runout option; Gf1 and Gf2 mark whether the end and start
        ' chamfers are built. The end chamfer is suppressed whenever a runout is chosen.
        Gewinde = If(GA0.Checked, False, True)
        Gf1 = If(F1.Value = 0 Or Gewinde, False, True)
        Gf2 = If(F2.Value = 0, False, True)

        Dim GewindeFahrtrichtung As String
        ' The checkbox switches the helix direction between clockwise and counter-clockwise.
        GewindeFahrtrichtung = If(LGe.Checked, "_CW", "_CCW")

        ' Points in cP use columns 0 to 2 as x, y and z. Column 3 carries the value belonging to
        ' that row: the RadiusInAusbuchtung result for profile corners, and the radius-type value
        ' for the single-row regions and circles further down.
        If ScType <> -1 Then
            Hüllkreis = Reg.Lesen("O_EI", "MlÜs")
            Call StatusAnzeige("Fügt das 3D² Echtgewinde an einem zylindrischen Festkörper ein.   " & Sp.A(38), False, True)
            Call ParameterSet("3DOSMODE", 0)
            Call ParameterSet("OSMODE", 0)

            Select Case Art
                Case Is = "DIN13W" 'Metrische Gewinde
                    ' TRa3 is a height derived from the half pitch. Example: pitch 1.5 gives LÜ =
                    ' 0.75 and 0.75 / tan 30° / 8 ≈ 0.162. The profile then starts at AR1 − LÜ,
                    ' and the intersections at 300° and 240° close it below.
                    TRa3 = LÜ / Math.Tan(Fu.GradInBogenmass(30)) / 8
                    cP(1, 0) = cP(0, 0) + AR1 - LÜ
                    cP(1, 1) = cP(0, 1)
                    cP(4, 0) = cP(1, 0) + Steigung
                    cP(4, 1) = cP(1, 1)
                    cP(1, 1) = TRa3
                    cP(4, 1) = cP(1, 1)
                    cP(6, 0) = -Steigung
                    cP(6, 0) = cP(1, 0)
                    cP(6, 1) = -(TRa3 * 5)
                    ArrA = Inters(cP, 6, Nothing, 0, 1, Nothing, Fu.GradInBogenmass(300), 3)
                    cP(2, 0) = ArrA(0)
                    cP(2, 1) = ArrA(1)
                    ArrA = Inters(cP, 6, Nothing, 0, 4, Nothing, Fu.GradInBogenmass(240), 3)
                    cP(3, 0) = ArrA(0)
                    cP(3, 1) = ArrA(1)
                    cP(3, 3) = RadiusInAusbuchtung(cP, 2, 3, A45M)

                    cP(5, 0) = cP(1, 0)
                    cP(5, 1) = cP(1, 1)
                    cP(7, 0) = cP(1, 0) + LÜ
                    cP(7, 1) = cP(0, 1)
                    cP(8, 0) = cP(7, 0)
                    cP(8, 1) = cP(7, 1)
                    cP(8, 2) = cP(7, 2) + LÜ
                    cP(9, 0) = cP(0, 0)
                    cP(9, 1) = cP(0, 1)
                    cP(9, 2) = cP(0, 2) + LÜ

                    cP(10, 0) = cP(9, 0)
                    cP(10, 1) = cP(9, 1)
                    cP(10, 2) = cP(9, 2) + (-L - Steigung)

                    ' The profile region is turned 90° about X and about Y, then moved by the
                    ' offset between rows 7 and 8, which brings it to the helix start at z = +LÜ.
                    Dim AcR As AcadRegion = CType(AddRegion(cP, 1, 5), AcadRegion)
                    Call RotateObjekt(AcR, cP, 7, "X", Math.PI / 2)
                    Call RotateObjekt(AcR, cP, 7, "Y", Math.PI / 2)
                    Call MoveObjekt(AcR, cP, 7, 8)

                    LA = AR1
                    ' The helix runs from +LÜ (row 9) down to −L − Steigung (row 10), so it
                    ' overshoots both ends of the thread; the two cylinders subtracted below cut
                    ' it back to 0 and −L. Numbers are converted to text with the comma replaced
                    ' by a point, because the Lisp command needs a point as decimal separator.
                    Helix = "(defun C:PM_Gewinde( / pmen1 pmen2)(setq PMen1(entlast))(command""_Helix""" & ObjektInList(cP, 9) &
                            AR1.ToString.Replace(",", ".") & " " & AR1.ToString.Replace(",", ".") & """_t""" & aGG1.ToString.Replace(",", ".") & """_w""""" & GewindeFahrtrichtung & """""_a""" & ObjektInList(cP, 10) & ")(setq PMen2(entlast))(command""_extrude"" PMen1 """" ""_P"" PMen2)(Command""_erase"" PMen1"""")(Command""_erase"" PMen2"""")(princ))"
                    Call LispCodeStart(Helix, "PM_Gewinde", False, True, False, False)
                    Erl = "Außengewinde - DIN13 M"

                Case Is = "DIN103W" ' Trapezgewinde
                    ' The rows are scanned from last to first, and the first one whose leading
                    ' value does not exceed the pitch supplies TRa1 to TRa3. Example: pitch 6
                    ' skips the rows starting 44,0 and 12,0 and takes the row starting 5,0. A
                    ' pitch below the first row's value leaves all three at zero.
                    ArrAS = {" 1,5|0,15|0,075|0,15", " 5,0|0,25|0,125|0,25", "12,0|0,50|0,250|0,50", "44,0|1,00|0,500|1,00"}
                    For LaufIndex = ArrAS.Length - 1 To 0 Step -1
                        ArrAG = ArrAS(LaufIndex).ToString().Split("|")
                        If LÜ * 2 >= StringInDouble(ArrAG(0).ToString.Trim) Then
                            TRa1 = StringInDouble(ArrAG(1).ToString.Trim)
                            TRa2 = StringInDouble(ArrAG(2).ToString.Trim)
                            TRa3 = StringInDouble(ArrAG(3).ToString.Trim)
                            Exit For
                        End If
                    Next LaufIndex

                    TRa4 = 1.202855989
                    TRa5 = TRa2 / TRa4
                    TRa6 = TRa3 / TRa4
                    cP(13, 0) = cP(0, 0) - LÜ - LÜ
                    cP(13, 1) = cP(0, 1)
                    cP(13, 2) = cP(0, 2)
                    cP(12, 0) = cP(13, 0)
                    cP(12, 1) = cP(0, 1) - LÜ - TRa1
                    cP(12, 2) = cP(0, 2)
                    cP(19, 0) = cP(0, 0) - (LÜ / 2)
                    cP(19, 1) = cP(0, 1) - (LÜ / 2)
                    cP(19, 2) = cP(0, 2)

                    ArrA = Inters(cP, 19, Nothing, Fu.GradInBogenmass(105), 13, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(18, 0) = ArrA(0)
                    cP(18, 1) = ArrA(1)
                    cP(18, 2) = ArrA(2)
                    cP(18, 3) = TRa2

                    ArrA = Inters(cP, 19, Nothing, Fu.GradInBogenmass(285), 12, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(17, 0) = ArrA(0)
                    cP(17, 1) = ArrA(1)
                    cP(17, 2) = ArrA(2)
                    cP(17, 3) = TRa3

                    cP(16, 0) = cP(19, 0) + LÜ
                    cP(16, 1) = cP(19, 1)
                    cP(16, 2) = cP(0, 2)

                    ArrA = Inters(cP, 16, Nothing, Fu.GradInBogenmass(255), 13, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(14, 0) = ArrA(0)
                    cP(14, 1) = ArrA(1)
                    cP(14, 2) = ArrA(2)
                    cP(14, 3) = TRa2

                    ArrA = Inters(cP, 16, Nothing, Fu.GradInBogenmass(75), 12, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(15, 0) = ArrA(0)
                    cP(15, 1) = ArrA(1)
                    cP(15, 2) = ArrA(2)
                    cP(15, 3) = TRa3

                    cP(10, 0) = cP(18, 0) - TRa5
                    cP(10, 1) = cP(0, 1)
                    cP(10, 2) = cP(0, 2)
                    cP(7, 0) = cP(17, 0) + TRa6
                    cP(7, 1) = cP(17, 1)
                    cP(7, 2) = cP(0, 2)

                    cP(6, 0) = cP(15, 0) - TRa6
                    cP(6, 1) = cP(15, 1)
                    cP(6, 2) = cP(0, 2)
                    cP(3, 0) = cP(14, 0) + TRa5
                    cP(3, 1) = cP(14, 1)
                    cP(3, 2) = cP(0, 2)

                    ArrA = Polar(cP, 18, -(Fu.GradInBogenmass(75)), TRa5)
                    cP(9, 0) = ArrA(0)
                    cP(9, 1) = ArrA(1)
                    cP(9, 2) = ArrA(2)

                    ArrA = Polar(cP, 17, Fu.GradInBogenmass(105), TRa6)
                    cP(8, 0) = ArrA(0)
                    cP(8, 1) = ArrA(1)
                    cP(8, 2) = ArrA(2)

                    ArrA = Polar(cP, 15, Fu.GradInBogenmass(75), TRa6)
                    cP(5, 0) = ArrA(0)
                    cP(5, 1) = ArrA(1)
                    cP(5, 2) = ArrA(2)

                    ArrA = Polar(cP, 14, -(Fu.GradInBogenmass(105)), TRa5)
                    cP(4, 0) = ArrA(0)
                    cP(4, 1) = ArrA(1)
                    cP(4, 2) = ArrA(2)

                    cP(1, 0) = cP(10, 0)
                    cP(1, 1) = cP(10, 1) + 0.1
                    cP(1, 2) = cP(0, 2)
                    cP(2, 0) = cP(3, 0)
                    cP(2, 1) = cP(1, 1)
                    cP(2, 2) = cP(0, 2)

                    cP(11, 0) = cP(1, 0)
                    cP(11, 1) = cP(1, 1)
                    cP(11, 2) = cP(1, 2)
                    cP(4, 3) = RadiusInAusbuchtung(cP, 3, 4, TRa2)
                    cP(6, 3) = -RadiusInAusbuchtung(cP, 5, 6, TRa3)
                    cP(8, 3) = -RadiusInAusbuchtung(cP, 7, 8, TRa3)
                    cP(10, 3) = RadiusInAusbuchtung(cP, 9, 10, TRa2)

                    ' The eleven profile points close through row 11, which repeats row 1. Row 1
                    ' sits 0.1 above row 10, so the profile has a small flat strip at its base.
                    Dim AcR As AcadRegion = CType(AddRegion(cP, 1, 11), AcadRegion)
                    Call RotateObjekt(AcR, cP, 0, "X", Math.PI / 2)
                    Call RotateObjekt(AcR, cP, 0, "Y", Math.PI / 2)
                    ' Rows 8 to 10 are rebuilt here for the move and the helix, because their
                    ' profile coordinates are no longer needed once the region exists. The
                    ' trapezoidal helix uses the bolt major radius AR3 instead of AR1.
                    cP(8, 0) = cP(0, 0) + AR3
                    cP(8, 1) = cP(0, 1)
                    cP(8, 2) = cP(0, 2) + LÜ
                    cP(9, 0) = cP(0, 0)
                    cP(9, 1) = cP(0, 1)
                    cP(9, 2) = cP(0, 2) + LÜ

                    cP(10, 0) = cP(9, 0)
                    cP(10, 1) = cP(9, 1)
                    cP(10, 2) = cP(9, 2) + (-L - Steigung)
                    Call MoveObjekt(AcR, cP, 0, 8)

                    Helix = "(defun C:PM_Gewinde( / pmen1 pmen2)(setq PMen1(entlast))(command""_Helix""" & ObjektInList(cP, 9) &
                            AR3.ToString.Replace(",", ".") & " " & AR3.ToString.Replace(",", ".") & """_t""" & aGG1.ToString.Replace(",", ".") & """_w""""" & GewindeFahrtrichtung & """""_a""" & ObjektInList(cP, 10) & ")(setq PMen2(entlast))(command""_extrude"" PMen1 """" ""_P"" PMen2)(Command""_erase"" PMen1"""")(Command""_erase"" PMen2"""")(princ))"
                    Call LispCodeStart(Helix, "PM_Gewinde", False, True, False, False)
                    Erl = "Außengewinde - DIN103 TR"
                    LA = AR3

            End Select

            ' Rows 20 to 28 hold the trim cylinders, the runout base, the chamfer rings and the
            ' marker circles, all on the axis through row 0. Row 0 is reset to the origin only
            ' afterwards, because these rows copy its earlier coordinates.
            cP(20, 0) = cP(0, 0)
            cP(20, 1) = cP(0, 1)
            cP(20, 2) = cP(0, 2)
            cP(20, 3) = LA * 2
            cP(21, 0) = cP(0, 0)
            cP(21, 1) = cP(0, 1)
            cP(21, 2) = cP(0, 2) - L
            cP(21, 3) = LA * 2
            cP(22, 0) = cP(0, 0)
            cP(22, 1) = cP(0, 1)
            cP(22, 2) = cP(0, 2) - L
            cP(22, 3) = LA

            cP(23, 0) = cP(0, 0)
            cP(23, 1) = cP(0, 1)
            cP(23, 2) = cP(0, 2) - Fase2
            cP(23, 3) = LA + Fase1


            cP(24, 0) = cP(0, 0)
            cP(24, 1) = cP(0, 1)
            cP(24, 2) = cP(0, 2) - L + Fase1

            cP(24, 3) = LA + Fase2
            cP(25, 0) = cP(0, 0)
            cP(25, 1) = cP(0, 1)
            cP(25, 2) = cP(0, 2) + Hüllkreis
            cP(26, 0) = cP(0, 0)
            cP(26, 1) = cP(0, 1)
            cP(26, 2) = cP(0, 2) - L - Hüllkreis
            cP(27, 0) = cP(0, 0)
            cP(27, 1) = cP(0, 1)
            cP(27, 2) = cP(0, 2) - L
            cP(27, 3) = LA
            cP(28, 0) = cP(0, 0)
            cP(28, 1) = cP(0, 1)
            cP(28, 2) = cP(0, 2)
            cP(28, 3) = LA

            cP(0, 0) = 0.0
            cP(0, 1) = 0.0
            cP(0, 2) = 0.0
            cP(0, 3) = LA


            ' The designation starts with the size and length for single-start threads. For
            ' multi-start threads it uses the major diameter, the lead (pitch × starts) and the
            ' length, and appends the pitch. Example: M10 with pitch 1.5 and two starts gives a
            ' lead of 3. "-L" marks the reversed helix direction.
            Select Case aGG.Value
                Case Is = 1
                    Erl = Erl & LI.LG(Weg).nd & "x" & Lg.Value.ToString
                    If LGe.Checked Then Erl = Erl & "-L"
                Case Else
                    Select Case Art
                        Case Is = "DIN13W"
                            Erl = Erl & LI.LG(Weg).MutterAußen.ToString & "x" & (LI.LG(Weg).P * aGG.Value).ToString & "x" & Lg.Value.ToString
                        Case Is = "DIN103W"
                            Erl = Erl & LI.LG(Weg).BolzenAußen.ToString & "x" & (LI.LG(Weg).P * aGG.Value).ToString & "x" & Lg.Value.ToString
                    End Select
                    If LGe.Checked Then Erl = Erl & "-L"
                    Erl = Erl & " P" & LI.LG(Weg).P.ToString
            End Select

            ' Numeric tolerance offsets are added in round brackets, and tolerance classes are
            ' added as plain text.
            Select Case L3.Text
                Case ""
                Case Else
                    Select Case L3.Text.Substring(0, 1)
                        Case "+", "-"
                            Erl = Erl & "  (" & L3.Text & ")"
                        Case Else
                            Erl = Erl & "  " & L3.Text
                    End Select
            End Select

            Erl = StrXdata(Art, Sp.GC3(0), Erl, "", "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
            cP(0, 3) = LA
            ' The solid at LetztesElementIndex − 1 in Bereich is used as the thread body for all
            ' the Boolean steps that follow.
            Dim Acs1 As Acad3DSolid = CType(Bereich.Item(LetztesElementIndex - 1),
                Acad3DSolid)
            ' A cylinder of radius LA*2 rising LA above z = 0, and one of the same radius from −L
            ' downward, remove the helix overshoot at both ends.
            Dim Acs2 As Acad3DSolid = CType(AddExtruded(AddRegion(cP, 20, 20), LA, 0.0), Acad3DSolid)
            Dim Acs3 As Acad3DSolid
            Acs1 = CType(Subtraction3D(Acs1, Acs2), Acad3DSolid)
            Acs2 = CType(AddExtruded(AddRegion(cP, 21, 21), -LA, 0.0), Acad3DSolid)
            Acs1 = CType(Subtraction3D(Acs1, Acs2), Acad3DSolid)
            ' Each pass rotates a copy of the current union by one step and unites it. Example:
            ' three starts give 120°; the first pass yields bodies at 0° and 120°, and the second
            ' rotates that pair to 120° and 240°, so the union covers 0°, 120° and 240°.
            DrehWinkel = (2 * Math.PI) / (CType(aGG.Value, Double))
            For LaufIndex = 1 To CType(aGG.Value - 1, Int16)
                Acs2 = CType(Acs1.Copy, Acad3DSolid)
                Call RotateObjekt(Acs2, cP, 0, "Z", DrehWinkel * 1)
                Call Union3D(Acs1, Acs2)
            Next LaufIndex

            If Gewinde Then
                Select Case True
                    Case Is = GA0.Checked
                    Case Is = GA1.Checked 'reduziert
                        ' Runout length = pitch × 2.5 × 0.5 for the reduced runout, or × 1.3 for
                        ' the normal one. Example: pitch 1.5 gives 1.875 or 4.875. The tapered
                        ' body extruded from the bottom circle is subtracted, and the bottom
                        ' marker circle is moved up by the same length.
                        TRa2 = (LÜ * 2) * 2.5 * 0.5
                        TRa3 = Math.Tan(0.6134 * LÜ * 2 / TRa2)
                        Acs2 = CType(AddExtruded(AddRegion(cP, 22, 22), TRa2, TRa3), Acad3DSolid)
                        Acs1 = CType(Subtraction3D(Acs1, Acs2), Acad3DSolid)
                        cP(27, 2) = cP(27, 2) + TRa2
                    Case Is = GA2.Checked ' normal
                        TRa2 = (LÜ * 2) * 2.5 * 1.3
                        TRa3 = Math.Tan(0.6134 * LÜ * 2 / TRa2)
                        Acs2 = CType(AddExtruded(AddRegion(cP, 22, 22), TRa2, TRa3), Acad3DSolid)
                        Acs1 = CType(Subtraction3D(Acs1, Acs2), Acad3DSolid)
                        cP(27, 2) = cP(27, 2) + TRa2
                End Select
            End If

            ' A straight ring minus a 45° tapered extrusion (π/4) of the same base leaves a
            ' conical ring, which is united with the thread body near the top face.
            If Gf2 Then
                Acs2 = CType(AddExtruded(AddRegion(cP, 23, 23), Fase2, 0.0), Acad3DSolid)
                cP(23, 3) = LA
                Acs3 = CType(AddExtruded(AddRegion(cP, 23, 23), Fase2, 0.7853981633974483), Acad3DSolid)
                Acs2 = CType(Subtraction3D(Acs2, Acs3), Acad3DSolid)
                Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)
            End If

            ' The end chamfer body starts 0.1 beyond its extrusion length and its taper base is
            ' shrunk by 0.1, so the two solids overlap instead of meeting exactly at a face.
            If Gf1 Then
                Acs2 = CType(AddExtruded(AddRegion(cP, 24, 24), -Fase1 - 0.1, 0.0), Acad3DSolid)
                cP(24, 3) = LA - 0.1
                Acs3 = CType(AddExtruded(AddRegion(cP, 24, 24), -Fase1, 0.7853981633974483), Acad3DSolid)
                Acs2 = CType(Subtraction3D(Acs2, Acs3), Acad3DSolid)
                Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)
            End If

            ' A cylinder of radius LA is subtracted from one of radius LA + 2 × pitch over the
            ' thread length, and the resulting sleeve is united with the thread body.
            cP(20, 3) = LA
            Acs2 = CType(AddExtruded(AddRegion(cP, 20, 20), -L, 0.0), Acad3DSolid)
            cP(20, 3) += Steigung * 2
            Acs3 = CType(AddExtruded(AddRegion(cP, 20, 20), -L, 0.0), Acad3DSolid)
            Acs2 = CType(Subtraction3D(Acs3, Acs2), Acad3DSolid)

            Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)

            ' The axis line is drawn from Hüllkreis above the top to Hüllkreis below the thread
            ' end; circles mark the top, the bottom, any start chamfer, and either the runout end
            ' or the end chamfer.
            NummerSeiteErstellenSetzen(5, "3E", True, True, True)
            Call AddLine(cP, 25, 26, 0.0, 0.0)
            NummerSeiteErstellenSetzen(7, "3E", True, True, True)
            Call AddCircle(cP, 28)
            Call AddCircle(cP, 22)

            If Gf2 Then Call AddCircle(cP, 23)
            If Gewinde Then
                Call AddCircle(cP, 27)
            Else
                If Gf1 Then Call AddCircle(cP, 24)
            End If

            ' Object snap mode was set to 0 before the geometry was built and is set to 4 again
            ' here.
            Call ParameterSet("OSMODE", 4)

            Call erstellenEnde(Me, mitAuswahl, Erl, ScType)
        End If
    End Sub
    ''' <summary>
    ''' Builds an internal thread. All fixed points are set up before the ScType check: trim
    ''' cylinders, chamfer regions, the core bore and drill point, and marker circles. The profile
    ''' is then swept along a helix by Lisp, and the core bore and any chamfers are united into the
    ''' result. A through thread (GD, D) bores over the full length with chamfers at both ends; a
    ''' blind hole (GS) bores to depth BG with a drill point and allows a runout but no end chamfer.
    ''' </summary>
    Private Sub ErstellenGewindeMutter(mitAuswahl As Int16, LI As Definitionen.LiGe, Art As String)
        Dim LaufIndex As Int16
        Dim cP(39, 3) As Double
        Dim ScType As Integer
        Dim Gf1 As Boolean, Gf2 As Boolean, Weg As Int16, MutteroderG As Boolean
        Dim ArrA As Object, ArrAS As String(), ArrAG As String()
        Dim TRa1 As Double, TRa2 As Double, TRa3 As Double, TRa4 As Double, TRa5 As Double, TRa6 As Double
        Dim A45M As Double, Helix As String, Erl As String
        Dim DrehWinkel As Double, Gewinde As Boolean, Hüllkreis As Double
        Weg = L2.SelectedIndex

        Erl = ""
        ScType = ErstellenStart(Me, mnuTsFix)
        Hüllkreis = Reg.Lesen("O_EI", "MlÜs")

        Dim AR1 As Double, AR2 As Double, AR3 As Double, KR2 As Double

        If KorrekturMaß.Value <> 0 Then
            AR1 = (LI.LG(Weg).MutterAußen + CDbl(KorrekturMaß.Value)) / 2
            AR2 = (LI.LG(Weg).MutterKern + CDbl(KorrekturMaß.Value)) / 2
            AR3 = (LI.LG(Weg).BolzenAußen + CDbl(KorrekturMaß.Value)) / 2
            KR2 = (LI.LG(Weg).BolzenKern + CDbl(KorrekturMaß.Value)) / 2
        Else
            AR1 = LI.LG(Weg).MutterAußen / 2
            AR2 = LI.LG(Weg).MutterKern / 2
            AR3 = LI.LG(Weg).BolzenAußen / 2
            KR2 = LI.LG(Weg).BolzenKern / 2
        End If

        Dim L As Double = Lg.Value, LÜ As Double
        Dim LgG As Double = Lg_BG.Value
        Dim LS As Double = Lg_BS.Value
        Dim Fase1 As Double = F1.Value, Fase2 As Double = F2.Value
        Dim Steigung As Double

        Steigung = LI.LG(Weg).P
        LÜ = Steigung / 2
        A45M = 0.1443 * Steigung

        Dim aGG1 As Double = (L + Steigung) / Steigung / aGG.Value

        Dim GewindeFahrtrichtung As String
        GewindeFahrtrichtung = If(LGe.Checked, "_CW", "_CCW")

        ' Through threads get both chamfers when the values are nonzero. For blind holes,
        ' MutteroderG turns on the runout whenever the no-runout option is not checked.
        Select Case Art
            Case Is = "DIN13GD", "DIN103GD", "DIN103D"
                Gewinde = True : MutteroderG = False
                Gf1 = If(F1.Value = 0, False, True)
                Gf2 = If(F2.Value = 0, False, True)
            Case Is = "DIN13GS", "DIN103GS"
                Gewinde = False : MutteroderG = If(GA0.Checked, False, True)
                Gf1 = False
                Gf2 = If(F2.Value = 0, False, True)
        End Select

        ' Row 0 is the insertion origin. Each axis row copies its x and y, and only the z value
        ' (0, −L, −LgG, −LS, +Hüllkreis) and the column 3 value differ.
        cP(0, 0) = 0.0
        cP(0, 1) = 0.0
        cP(0, 2) = 0.0
        cP(0, 3) = AR1
        cP(20, 0) = cP(0, 0)
        cP(20, 1) = cP(0, 1)
        cP(20, 2) = cP(0, 2)
        cP(20, 3) = AR1 * 2
        cP(21, 0) = cP(0, 0)
        cP(21, 1) = cP(0, 1)
        cP(21, 2) = cP(0, 2) - L
        cP(21, 3) = AR1 * 2
        cP(22, 0) = cP(0, 0)
        cP(22, 1) = cP(0, 1)
        cP(22, 2) = cP(0, 2) - L
        cP(22, 3) = AR3
        cP(23, 0) = cP(0, 0)
        cP(23, 1) = cP(0, 1)
        cP(23, 2) = cP(0, 2)
        cP(23, 3) = AR1 + Fase2
        cP(24, 0) = cP(0, 0)
        cP(24, 1) = cP(0, 1)
        cP(24, 2) = cP(0, 2) - L
        cP(24, 3) = AR1 + Fase1
        cP(25, 0) = cP(0, 0)
        cP(25, 1) = cP(0, 1)
        cP(25, 2) = cP(0, 2) + Hüllkreis
        cP(26, 0) = cP(0, 0)
        cP(26, 1) = cP(0, 1)
        cP(26, 2) = cP(0, 2) - L - Hüllkreis
        cP(27, 0) = cP(0, 0)
        cP(27, 1) = cP(0, 1)
        cP(27, 2) = cP(0, 2) - L
        cP(27, 3) = AR1

        ' Rows 29 and 30 are the core bore circles of radius AR2 at the top and at bottom depth
        ' LgG; row 31 is the drill tip at depth LS.
        cP(29, 0) = cP(0, 0)
        cP(29, 1) = cP(0, 1)
        cP(29, 2) = cP(0, 2)
        cP(29, 3) = AR2
        cP(30, 0) = cP(0, 0)
        cP(30, 1) = cP(0, 1)
        cP(30, 2) = cP(0, 2) - LgG
        cP(30, 3) = AR2
        cP(31, 0) = cP(0, 0)
        cP(31, 1) = cP(0, 1)
        ' cP(32..35) lie on radius AR2 at depth BG. Lines from the tip cP(31) to them draw the
        ' drill point at the end.
        cP(31, 2) = cP(0, 2) - LS


        cP(32, 0) = cP(0, 0) - AR2
        cP(32, 1) = cP(0, 1)
        cP(32, 2) = cP(30, 2)
        cP(33, 0) = cP(0, 0) + AR2
        cP(33, 1) = cP(0, 1)
        cP(33, 2) = cP(30, 2)
        cP(34, 0) = cP(0, 0)
        cP(34, 1) = cP(0, 1) - AR2
        cP(34, 2) = cP(30, 2)

        cP(35, 0) = cP(0, 0)
        cP(35, 1) = cP(0, 1) + AR2
        cP(35, 2) = cP(30, 2)

        cP(36, 0) = cP(0, 0)
        cP(36, 1) = cP(0, 1)
        cP(36, 2) = cP(0, 2)
        cP(36, 3) = AR1
        cP(37, 0) = cP(0, 0)
        cP(37, 1) = cP(0, 1)
        cP(37, 2) = cP(0, 2)
        cP(37, 3) = AR3
        cP(38, 0) = cP(0, 0)
        cP(38, 1) = cP(0, 1)
        cP(38, 2) = cP(0, 2) - L
        cP(38, 3) = AR3
        cP(39, 0) = cP(0, 0)
        cP(39, 1) = cP(0, 1)
        cP(39, 2) = cP(0, 2) - L
        cP(39, 3) = AR1

        If ScType <> -1 Then
            Hüllkreis = Reg.Lesen("O_EI", "MlÜs")
            Call StatusAnzeige("Fügt das 3D² Echtgewinde (Gewindebohrung) in einen Festkörper (Innengewinde) ein.   " & Sp.A(38), False, True)
            Call ParameterSet("3DOSMODE", 0)
            Call ParameterSet("OSMODE", 0)

            Select Case Art
                Case Is = "DIN13GD", "DIN13GS"
                    ' TRa3 is the same half-pitch height as in the external profile (pitch 1.5
                    ' gives about 0.162), and TRa4 = tan 30° × TRa3. The five points form a narrow
                    ' profile around the origin, seven TRa3 deep, with the corner value from
                    ' RadiusInAusbuchtung using half of A45M.
                    TRa3 = LÜ / Math.Tan(Fu.GradInBogenmass(30)) / 8
                    TRa4 = Math.Tan(Fu.GradInBogenmass(30)) * TRa3

                    cP(1, 0) = cP(0, 0) - TRa4
                    cP(1, 1) = cP(0, 1)
                    cP(2, 0) = cP(0, 0) - LÜ
                    cP(2, 1) = cP(0, 1) - (TRa3 * 7)

                    cP(3, 0) = cP(0, 0) + LÜ
                    cP(3, 1) = cP(2, 1)
                    cP(4, 0) = cP(0, 0) + TRa4
                    cP(4, 1) = cP(1, 1)
                    cP(5, 0) = cP(1, 0)
                    cP(5, 1) = cP(1, 1)

                    cP(5, 3) = RadiusInAusbuchtung(cP, 4, 5, A45M / 2)
                    Dim AcR As AcadRegion = CType(AddRegion(cP, 1, 5), AcadRegion)
                    Call RotateObjekt(AcR, cP, 0, "X", Math.PI / 2)
                    Call RotateObjekt(AcR, cP, 0, "Y", Math.PI / 2)
                    cP(8, 0) = cP(0, 0) + AR1
                    cP(8, 1) = cP(0, 1)
                    cP(8, 2) = cP(0, 2) + LÜ
                    cP(9, 0) = cP(0, 0)
                    cP(9, 1) = cP(0, 1)
                    cP(9, 2) = cP(0, 2) + LÜ

                    cP(10, 0) = cP(9, 0)
                    cP(10, 1) = cP(9, 1)
                    cP(10, 2) = cP(9, 2) + (-L - Steigung)
                    Call MoveObjekt(AcR, cP, 0, 8)


                    ' Same helix and extrusion as for the external thread at radius AR1, but the
                    ' generated function ends without a final princ, and LispCodeStart receives
                    ' True as its fifth argument.
                    Helix = "(defun C:PM_Gewinde( / )(setq PMen1(entlast))(command""_Helix""" & ObjektInList(cP, 9) &
                             AR1.ToString.Replace(",", ".") & " " & AR1.ToString.Replace(",", ".") & """_t""" & aGG1.ToString.Replace(",", ".") & """_w""""" & GewindeFahrtrichtung & """""_a""" & ObjektInList(cP, 10) & ")(setq PMen2(entlast))(command""_extrude"" PMen1 """" ""_P"" PMen2)(command""_erase"" PMen1"""")(Command""_erase"" PMen2""""))"
                    Call LispCodeStart(Helix, "PM_Gewinde", False, True, True, False)
                    Erl = "Innengewinde - DIN13 M"
                ' Mirrors the external trapezoidal profile about the x axis: angles and signs of
                ' the y offsets are flipped, the base strip lies 0.1 below, and the corner values
                ' change sign. The row selection by pitch works the same way as in the external
                ' builder.
                Case Is = "DIN103D"
                    ArrAS = {" 1,5|0,15|0,075|0,15", " 5,0|0,25|0,125|0,25", "12,0|0,50|0,250|0,50", "44,0|1,00|0,500|1,00"}
                    For LaufIndex = ArrAS.Length - 1 To 0 Step -1
                        ArrAG = ArrAS(LaufIndex).ToString().Split("|")
                        If LÜ * 2 >= StringInDouble(ArrAG(0).ToString.Trim) Then
                            TRa1 = StringInDouble(ArrAG(1).ToString.Trim)
                            TRa2 = StringInDouble(ArrAG(2).ToString.Trim)
                            TRa3 = StringInDouble(ArrAG(3).ToString.Trim)
                            Exit For
                        End If
                    Next LaufIndex
                    TRa4 = 1.202855989
                    TRa5 = TRa2 / TRa4
                    TRa6 = TRa3 / TRa4

                    cP(13, 0) = cP(0, 0) - LÜ - LÜ
                    cP(13, 1) = cP(0, 1)
                    cP(12, 0) = cP(13, 0)
                    cP(12, 1) = cP(0, 1) + LÜ + TRa1
                    cP(19, 0) = cP(0, 0) - (LÜ / 2)
                    cP(19, 1) = cP(0, 1) + (LÜ / 2)
                    cP(16, 0) = cP(19, 0) + LÜ
                    cP(16, 1) = cP(19, 1)

                    ArrA = Inters(cP, 19, Nothing, Fu.GradInBogenmass(255), 13, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(18, 0) = ArrA(0)
                    cP(18, 1) = ArrA(1)
                    cP(18, 2) = ArrA(2)
                    cP(18, 3) = TRa2

                    ArrA = Inters(cP, 19, Nothing, Fu.GradInBogenmass(75), 12, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(17, 0) = ArrA(0)
                    cP(17, 1) = ArrA(1)
                    cP(17, 2) = ArrA(2)
                    cP(17, 3) = TRa3

                    ArrA = Inters(cP, 16, Nothing, Fu.GradInBogenmass(285), 13, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(14, 0) = ArrA(0)
                    cP(14, 1) = ArrA(1)
                    cP(14, 2) = ArrA(2)
                    cP(14, 3) = TRa2

                    ArrA = Inters(cP, 16, Nothing, Fu.GradInBogenmass(105), 12, Nothing, Fu.GradInBogenmass(0), 3)
                    cP(15, 0) = ArrA(0)
                    cP(15, 1) = ArrA(1)
                    cP(15, 2) = ArrA(2)
                    cP(15, 3) = TRa3

                    '---------------------------------------------------------------------------------------------------
                    cP(10, 0) = cP(18, 0) - TRa5
                    cP(10, 1) = cP(0, 1)
                    cP(7, 0) = cP(17, 0) + TRa6
                    cP(7, 1) = cP(17, 1)

                    cP(6, 0) = cP(15, 0) - TRa6
                    cP(6, 1) = cP(15, 1)
                    cP(3, 0) = cP(14, 0) + TRa5
                    cP(3, 1) = cP(14, 1)
                    '---------------------------------------------------------------------------------------------------

                    ArrA = Polar(cP, 18, Fu.GradInBogenmass(75), TRa5)
                    cP(9, 0) = ArrA(0)
                    cP(9, 1) = ArrA(1)

                    '---------------------------------------------------------------------------------------------------
                    ArrA = Polar(cP, 17, -(Fu.GradInBogenmass(105)), TRa6)
                    cP(8, 0) = ArrA(0)
                    cP(8, 1) = ArrA(1)
                    '---------------------------------------------------------------------------------------------------

                    ArrA = Polar(cP, 15, -(Fu.GradInBogenmass(75)), TRa6)
                    cP(5, 0) = ArrA(0)
                    cP(5, 1) = ArrA(1)

                    ArrA = Polar(cP, 14, Fu.GradInBogenmass(105), TRa5)
                    cP(4, 0) = ArrA(0)
                    cP(4, 1) = ArrA(1)

                    cP(1, 0) = cP(10, 0)
                    cP(1, 1) = cP(10, 1) - 0.1
                    cP(2, 0) = cP(3, 0)
                    cP(2, 1) = cP(1, 1)

                    cP(11, 0) = cP(1, 0)
                    cP(11, 1) = cP(1, 1)
                    cP(4, 3) = -RadiusInAusbuchtung(cP, 3, 4, TRa2)
                    cP(6, 3) = RadiusInAusbuchtung(cP, 5, 6, TRa3)
                    cP(8, 3) = RadiusInAusbuchtung(cP, 7, 8, TRa3)
                    cP(10, 3) = -RadiusInAusbuchtung(cP, 9, 10, TRa2)

                    Dim AcR As AcadRegion = CType(AddRegion(cP, 1, 11), AcadRegion)
                    Call RotateObjekt(AcR, cP, 0, "Y", Math.PI / 2)
                    Call RotateObjekt(AcR, cP, 0, "Z", -(Math.PI / 2))
                    cP(8, 0) = cP(0, 0) + AR2
                    cP(8, 1) = cP(0, 1)
                    cP(8, 2) = cP(0, 2) + LÜ
                    cP(9, 0) = cP(0, 0)
                    cP(9, 1) = cP(0, 1)
                    cP(9, 2) = cP(0, 2) + LÜ

                    cP(10, 0) = cP(9, 0)
                    cP(10, 1) = cP(9, 1)
                    cP(10, 2) = cP(9, 2) + (-L - Steigung)

                    Call MoveObjekt(AcR, cP, 0, 8)

                    ' For this profile the helix uses the nut minor radius AR2, and the profile is
                    ' carried along the helix with _sweep instead of _extrude.
                    Helix = "(defun C:PM_Gewinde( / pmen1 pmen2)(setq PMen1(entlast))(command""_Helix""" & ObjektInList(cP, 9) &
                            AR2.ToString.Replace(",", ".") & " " & AR2.ToString.Replace(",", ".") & """_t""" & aGG1.ToString.Replace(",", ".") & """_w""""" & GewindeFahrtrichtung & """""_a""" & ObjektInList(cP, 10) & ")(setq PMen2(entlast))(command""_sweep""PMen1""""PMen2)(Command""_erase"" PMen1"""")(Command""_erase"" PMen2"""")(princ))"
                    Call LispCodeStart(Helix, "PM_Gewinde", False, True, False, False)
                    Erl = "Innengewinde - DIN103 TR"
            End Select

            ' Same designation rules as the external thread. Numeric tolerance offsets are
            ' enclosed in square brackets here instead of round ones.
            Select Case aGG.Value
                Case Is = 1
                    Erl = Erl & LI.LG(Weg).nd & "x" & Lg.Value.ToString
                    If LGe.Checked Then Erl = Erl & "-L"
                Case Else
                    Select Case Art
                        Case Is = "DIN13GD", "DIN13GS"
                            Erl = Erl & LI.LG(Weg).MutterAußen.ToString & "x" & (LI.LG(Weg).P * aGG.Value).ToString & "x" & Lg.Value.ToString
                        Case Is = "DIN103D"
                            Erl = Erl & LI.LG(Weg).BolzenAußen.ToString & "x" & (LI.LG(Weg).P * aGG.Value).ToString & "x" & Lg.Value.ToString
                    End Select
                    If LGe.Checked Then Erl = Erl & "-L"
                    Erl = Erl & " P" & LI.LG(Weg).P.ToString
            End Select

            Select Case L3.Text
                Case ""
                Case Else
                    Select Case L3.Text.Substring(0, 1)
                        Case "+", "-"
                            Erl = Erl & "  [" & L3.Text & "]"
                        Case Else
                            Erl = Erl & "  " & L3.Text
                    End Select
            End Select

            Erl = StrXdata(Art, Sp.GC3(0), Erl, "", "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
            cP(0, 3) = AR1

            ' As for the external thread, the solid at LetztesElementIndex − 1 is trimmed with
            ' cylinders of radius AR1*2 above z = 0 and below −L, and then copied and rotated once
            ' per extra start.
            Dim Acs1 As Acad3DSolid = CType(Bereich.Item(LetztesElementIndex - 1),
                Acad3DSolid)
            Dim Acs2 As Acad3DSolid = CType(AddExtruded(AddRegion(cP, 20, 20), AR1, 0.0), Acad3DSolid)
            Acs1 = CType(Subtraction3D(Acs1, Acs2), Acad3DSolid)
            Dim Acs3 As Acad3DSolid = CType(AddExtruded(AddRegion(cP, 21, 21), -AR1, 0.0), Acad3DSolid)
            Acs1 = CType(Subtraction3D(Acs1, Acs3), Acad3DSolid)

            DrehWinkel = ((2 * Math.PI) / (CType(aGG.Value, Double)))
            For LaufIndex = 1 To CType(aGG.Value - 1, Int16)
                Acs3 = CType(Acs1.Copy, Acad3DSolid)
                Call RotateObjekt(Acs3, cP, 0, "Z", DrehWinkel * 1)
                Call Union3D(Acs1, Acs3)
            Next LaufIndex

            ' Blind-hole runout. The base length pitch × 2.5 × 1.3 is halved for the reduced
            ' option, or multiplied by 1.3 again for the normal one. Example: pitch 1.5 gives
            ' 4.875, and then 2.4375 or 6.3375.
            If MutteroderG = True Then
                TRa2 = (LÜ * 2) * 2.5 * 1.3

                Select Case True
                    Case Is = GA0.Checked
                    Case Is = GA1.Checked 'reduziert
                        TRa2 *= 0.5
                        TRa3 = Math.Tan(0.6134 * LÜ * 2 / TRa2)
                        ' The inward-tapered body from the bottom circle (radius AR3) is
                        ' subtracted from a wider cylinder of the same length, and the ring that
                        ' remains is removed from the thread body.
                        Acs2 = CType(AddExtruded(AddRegion(cP, 22, 22), TRa2, -TRa3), Acad3DSolid)
                        Dim WorkAcs As Acad3DSolid = CType(AddExtruded(AddRegion(cP, 21, 21), TRa2, 0.0), Acad3DSolid)
                        Acs2 = CType(Subtraction3D(WorkAcs, Acs2), Acad3DSolid)

                        Acs1 = CType(Subtraction3D(Acs1, Acs2), Acad3DSolid)
                        cP(27, 2) = cP(27, 2) + TRa2
                    Case Is = GA2.Checked ' normal
                        TRa2 *= 1.3
                        TRa3 = Math.Tan(0.6134 * LÜ * 2 / TRa2)
                        Acs2 = CType(AddExtruded(AddRegion(cP, 22, 22), TRa2, -TRa3), Acad3DSolid)
                        Dim WorkAcs As Acad3DSolid = CType(AddExtruded(AddRegion(cP, 21, 21), TRa2, 0.0), Acad3DSolid)
                        Acs2 = CType(Subtraction3D(WorkAcs, Acs2), Acad3DSolid)

                        Acs1 = CType(Subtraction3D(Acs1, Acs2), Acad3DSolid)
                        cP(27, 2) = cP(27, 2) + TRa2
                End Select
            End If

            ' Each chamfer is a 45° tapered extrusion of twice the chamfer size from the enlarged
            ' circle at the face, united with the thread body.
            If Gf2 Then
                Acs2 = CType(AddExtruded(AddRegion(cP, 23, 23), -Fase2 * 2, 0.7853981633974483), Acad3DSolid)
                Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)
            End If

            If Gf1 Then
                Acs2 = CType(AddExtruded(AddRegion(cP, 24, 24), Fase1 * 2, 0.7853981633974483), Acad3DSolid)
                Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)
            End If

            ' A through thread gets a core cylinder of radius AR2 over the full length. A blind
            ' hole gets one down to LgG plus a cone below it, with a 59° taper, which is half of
            ' the 118° drill point angle used in EingabePrüfen.
            If Gewinde Then
                Acs2 = CType(AddExtruded(AddRegion(cP, 29, 29), -L, 0.0), Acad3DSolid)
                Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)
            Else
                Acs2 = CType(AddExtruded(AddRegion(cP, 29, 29), -LgG, 0.0), Acad3DSolid)
                Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)
                Acs2 = CType(AddExtruded(AddRegion(cP, 30, 30), -AR1 * 2, Fu.GradInBogenmass(59)), Acad3DSolid)
                Acs1 = CType(Union3D(Acs1, Acs2), Acad3DSolid)
            End If

            NummerSeiteErstellenSetzen(5, "3E", True, True, True)
            Call AddLine(cP, 25, 26, 0.0, 0.0)
            NummerSeiteErstellenSetzen(7, "3E", True, True, True)

            ' With a start chamfer, the inner marker circle moves down by the chamfer size, and
            ' the outer one grows by the same amount.
            If Gf2 Then
                cP(37, 2) = -Fase2
                cP(36, 3) = cP(36, 3) + Fase2
            End If
            Call AddCircle(cP, 36)
            Call AddCircle(cP, 37)

            ' Through threads get marker circles at the bottom face, shifted by any end chamfer.
            If Gewinde Then
                If Gf1 Then
                    cP(38, 2) = cP(38, 2) + Fase1
                    cP(39, 3) = cP(39, 3) + Fase1
                End If
                Call AddCircle(cP, 38)
                Call AddCircle(cP, 39)
            Else
                If Gf2 Then
                    cP(37, 3) = AR1
                    Call AddCircle(cP, 37)
                End If
                ' For blind holes the lower end of the axis is set to Hüllkreis below the drill
                ' tip; circles are drawn at the thread end, at the runout end when there is one,
                ' and at the bore bottom, and four lines from the tip draw the drill point.
                cP(26, 2) = -LS - Hüllkreis
                If MutteroderG = True Then
                    cP(38, 2) = cP(0, 2) - L
                    Call AddCircle(cP, 38)
                    cP(38, 2) = cP(38, 2) + TRa2
                    cP(39, 2) = cP(38, 2)

                    Call AddCircle(cP, 38)
                    Call AddCircle(cP, 39)
                Else
                    cP(38, 2) = cP(0, 2) - L
                    cP(39, 2) = cP(38, 2)
                    Call AddCircle(cP, 38)
                    Call AddCircle(cP, 39)
                End If
                Call AddCircle(cP, 30)
                Call AddLine(cP, 31, 32, 0.0, 0.0)
                Call AddLine(cP, 31, 33, 0.0, 0.0)
                Call AddLine(cP, 31, 34, 0.0, 0.0)
                Call AddLine(cP, 31, 35, 0.0, 0.0)
            End If

            Call ParameterSet("OSMODE", 4)

            Call erstellenEnde(Me, mitAuswahl, Erl, ScType)
        End If
    End Sub
    ''' <summary>
    ''' Any mouse movement over the form, the tree or the menu entries asks Fenster.InVordergrund to
    ''' bring the form forward, passing whether it currently holds the focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, mnuStVideo.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuTS.MouseMove, L1.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove
        Call Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
