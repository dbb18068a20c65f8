' Builds and runs a gear train from entities picked in the drawing. ZahnräderWählen reads each
' picked entity's gear record and inserts it as a tree node: the node's Tag holds the record and
' its ImageIndex holds the relation code (1 for the first gear, 2, 3 or 4 from the three add
' buttons). TS_Sichern writes each node's position, level, image and text back onto its entity,
' and TS_Öffnen reads them again to rebuild the tree. AusrichtenUndAnimation flattens the tree
' through ZaDaListeErstellen into ZaDa, then aligns every gear to its predecessor or steps them in
' a loop. The shared flags aktuall, gesichert and AnimationGeändert tie the handlers to these
' long-running loops.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports BricscadApp
Imports BricscadDb

Namespace ZendeRo_Win_25
''' <summary>
''' Event handlers and the picking, alignment and animation loops all share the public and private
''' fields below; the handlers that react to control changes do nothing while aktuall is False.
''' </summary>
Public Class ZahnradAnimation

    ''' <summary>
    ''' One entry per tree node, indexed in visible order from the root. Dr is the angle handed to
    ''' Rotate on each animation step, and Abstand is the displacement handed to move for "ZS"
    ''' entries. Art copies the node's ImageIndex, and Kennung holds only the first two characters
    ''' of the record's Kennung.
    ''' </summary>
    Structure ZA
        Dim node As TreeNode
        Dim nodeVorher As TreeNode
        Dim LinksDrehen As Boolean
        Dim Dr As Double
        Dim Art As Short
        Dim Kennung As String
        Dim Winkel As Double
        Dim Abstand As Double
    End Structure

    ''' <summary>
    ''' One stored list entry read back from an entity. The first three fields come from the
    ''' "|"-separated text and are converted from strings by assignment, so "003" becomes 3.
    ''' </summary>
    Structure ZahnradList
        Dim ListenPosition As Short
        Dim Ebene As Short
        Dim Art As Short
        Dim Text As String
        Dim Obj As AcadEntity
    End Structure

    Public Const Key As String = "M_ZA_ZRA" 'Zahnradanimation aufgerufen vom Zahrnad Menü
    ''' <summary>
    ''' Stays False until Shown, and is also set False while code rebuilds the tree, so the guarded
    ''' handlers do not write settings or highlight entities during those phases.
    ''' </summary>
    Public aktuall As Boolean                'Es soll eine Animation(Öffnen-/ Schließen-Ereignis) 
    Public LR(10) As Boolean                 'True = LinksDrehen Ist das Zahnrad 
    ''' <summary>
    ''' Read on each pass of the animation loop; when True, ZaDa is rebuilt and the pause is read
    ''' again before the next step.
    ''' </summary>
    Public AnimationGeändert As Boolean      'Es wurden Einstellungen verändert während der Animationsschleife
    ''' <summary>
    ''' Unhighlighted when another node is selected, and cleared in Beenden.
    ''' </summary>
    Public LetztesObj As AcadEntity          'Es wurde ein Objekt in Liste ausgesucht
    Public Dr(10) As Double                  'Drehwinkel der in der Animation bearbeiteten Zahnräder
    ''' <summary>
    ''' Rebuilt by ZaDaListeErstellen; each index equals the Name that method gives to the matching
    ''' node.
    ''' </summary>
    Public ZaDa() As ZA                      'Daten der Zahnräder zur Ausrichtung und zur Animation
    ''' <summary>
    ''' Filled only by TS_Öffnen_Click, and cleared at the start of each open.
    ''' </summary>
    Private ZeichnungsListe As New List(Of ZahnradList)    'Geladene Dateien
    ''' <summary>
    ''' Set False by every tree edit and by ListeLöschen; set True after load, after a successful
    ''' open or save, and after Alles löschen leaves only the root. Closing and opening ask for
    ''' confirmation while it is False.
    ''' </summary>
    Private gesichert As Boolean

#Region "Events"

    Private Sub ZahnradAnimation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Defaults for window geometry and animation settings. Step and pause are stored as text
        ' with a comma decimal, matching the combo box entries.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "W", 350)
        Reg.Vorgabe(Key, "H", 200)
        Reg.Vorgabe(Key, "Richtung", True)
        Reg.Vorgabe(Key, "Schrittweite", "0,5")
        Reg.Vorgabe(Key, "Pause", "0,0")
        Reg.Vorgabe(Key, "dmUpdate", False)

        ' The combo entries stay text; ZaDaListeErstellen and the animation loop convert the
        ' chosen text each time they read it.
        Dim ListeSchritt() As String = {"0,01", "0,05", "0,1", "0,2", "0,3", "0,5", "0,8", "1", "1.5", "2", "5", "8", "10", "15", "30", "45"}
        Dim ListePause() As String = {"0,0", "0,05", "0,1", "0,2", "0,3", "0,4", "0,5", "1", "1.5", "2", "5", "8", "10"}

        Me.Text = Sp.ZAA(0)

        ' The control box and all tooltips are enabled only when the O_EI/mTT setting reads as
        ' True.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            Me.ControlBox = True
            Me.TS_HinzuZahnrad.ToolTipText = Sp.ZAA(1) + vbNewLine + Sp.ZAA(2)
            Me.TS_HinzuAmGleichenZahnrad.ToolTipText = Sp.ZAA(3)
            Me.TS_HinzuAufGleicherWelle.ToolTipText = Sp.ZAA(4)
            Me.TS_PosLöschen.ToolTipText = Sp.ZAA(5)
            Me.TS_AllesLöschen.ToolTipText = Sp.ZAA(6)
            Me.TS_Ausrichten.ToolTipText = Sp.ZAA(7) + vbNewLine + Sp.ZAA(8)
            Me.TS_Öffnen.ToolTipText = Sp.ZAA(9)
            Me.TS_Sichern.ToolTipText = Sp.ZAA(10)
            Me.TS_AnStart.ToolTipText = Sp.ZAA(11)
            Me.TS_RichtungLinks.ToolTipText = Sp.ZAA(12)
            Me.TS_Schrittweite.ToolTipText = Sp.ZAA(13)
            Me.TS_Pause.ToolTipText = Sp.ZAA(14)
            Me.TS_3dAbUpdate.ToolTipText = Sp.ZAA(15)
            Me.TS_MittellinieEinAus.ToolTipText = Sp.ZAA(16)
            Me.TS_HilfslineEinAus.ToolTipText = Sp.ZAA(17)

            Me.mnuTsHilf.ToolTipText = Sp.A(28)
            Me.mnuTsAus.ToolTipText = Sp.A(29)
        Else
            Me.ControlBox = False
        End If

        Me.TS_RichtungLinks.Checked = CBool(Reg.Lesen(Key, "Richtung"))

        ' The image follows the checked state in the same way TS_Richtung_Click sets it later.
        If TS_RichtungLinks.Checked Then
            Me.TS_RichtungLinks.Image = My.Resources.Ts_ZahnLinks
        Else
            Me.TS_RichtungLinks.Image = My.Resources.Ts_ZahnRechts
        End If

        Me.TS_Schrittweite.Items.Clear()
        For X = 0 To ListeSchritt.Length - 1
            Me.TS_Schrittweite.Items.Add(ListeSchritt(X))
        Next X
        ' Setting Text here happens while aktuall is still False, so the SelectedIndexChanged
        ' handlers do not write the value straight back.
        Me.TS_Schrittweite.Text = CStr(Reg.Lesen(Key, "Schrittweite"))

        Me.TS_Pause.Items.Clear()
        For X = 0 To ListePause.Length - 1
            Me.TS_Pause.Items.Add(ListePause(X))
        Next X
        Me.TS_Pause.Text = CStr(Reg.Lesen(Key, "Pause"))

        Me.TS_3dAbUpdate.Checked = CBool(Reg.Lesen(Key, "dmUpdate"))


        ' Starts from a tree holding only the root node. ListeLöschen leaves gesichert False, so
        ' it is reset to True on the next line and an untouched form closes without a prompt.
        ListeLöschen(False)
        gesichert = True
        ' With one node, mode 0 shows only the add-gear and open buttons.
        Anzeige()

        ' Geometry is restored after the content is set up, from the values Beenden saved last
        ' time.
        Me.Left = CInt(Reg.Lesen(Key, "L"))
        Me.Top = CInt(Reg.Lesen(Key, "T"))
        Me.Width = CInt(Reg.Lesen(Key, "W"))
        Me.Height = CInt(Reg.Lesen(Key, "H"))

        TS_1.Cursor = Cursors.Hand
        TS_2.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand
        ' The progress bar is shown only while the animation loop runs.
        mnuPB.Visible = False

    End Sub

    ''' <summary>
    ''' Applies the line buttons' state to the drawing first, then enables the guarded handlers.
    ''' Move events raised while loading therefore never reach Fenster.Schieben.
    ''' </summary>
    Private Sub ZahnradAnimation_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        LinenEinAus()
        aktuall = True

    End Sub

    Private Sub Form_Move(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Move

        If aktuall Then Fenster.Schieben(Me)

    End Sub

    Private Sub HelpButton_Clicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked

        Fu.HilfeDateiStart("zahnradanimation.html")

    End Sub

    Private Sub Form_Closing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing

        ' Closing is refused while the animation is running, because the loop in
        ' AusrichtenUndAnimation is still polling TS_AnStart.
        If TS_AnStart.Checked Then
            MsgBox(Sp.ZAA(18), MsgBoxStyle.Information, Me.Text)
            eventArgs.Cancel = True
        Else

            ' With unsaved changes, Yes saves and closes, No closes without saving, and Cancel
            ' keeps the form open.
            If gesichert = False Then

                Select Case MsgBox(Sp.ZAA(19), MsgBoxStyle.Question + vbMsgBoxSetForeground + MsgBoxStyle.YesNoCancel, Me.Text)
                    Case MsgBoxResult.Yes
                        TS_Sichern_Click(eventSender, eventArgs)
                        Beenden(eventSender, eventArgs)
                    Case MsgBoxResult.Cancel
                        eventArgs.Cancel = True
                    Case MsgBoxResult.No
                        Beenden(eventSender, eventArgs)
                End Select
            Else
                Beenden(eventSender, eventArgs)
            End If

        End If

    End Sub

    Private Sub Form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click

        ' The form stays open while mnuTsFix is checked.
        If Me.mnuTsFix.Checked = False Then Close()

    End Sub

    ''' <summary>
    ''' Also attached directly to FormClosing, so it returns at once whenever the close has been
    ''' cancelled. Otherwise it stores the window geometry, empties the tree, drops the highlighted
    ''' entity and sets Zahnrad visible.
    ''' </summary>
    Private Sub Beenden(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing

        If eventArgs.Cancel Then Exit Sub

        aktuall = False

        L.Nodes.Clear()

        Reg.Schreiben(Key, "L", Me.Left)
        Reg.Schreiben(Key, "T", Me.Top)
        Reg.Schreiben(Key, "W", Me.Width)
        Reg.Schreiben(Key, "H", Me.Height)

        LetztesObj = Nothing

        Zahnrad.Visible = True

    End Sub

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect

        ' Tag is late-bound. The root node has no Tag, and a missing member or Nothing throws
        ' inside the empty Catch blocks, so such nodes only unhighlight the previous entity.
        If aktuall Then

            Try
                LetztesObj.Highlight(False)
            Catch ex As Exception
            End Try

            Try
                e.Node.Tag.obj.highlight(True)
            Catch ex As Exception
            End Try

            ' LetztesObj changes only when the new node's Tag has a non-Nothing obj, so a node
            ' without one keeps the previous entity as the next one to unhighlight.
            Try
                If e.Node.Tag.obj Is Nothing Then Exit Sub
                LetztesObj = e.Node.Tag.obj
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub L_Resize(sender As Object, e As EventArgs) Handles L.Resize
        ' Keeps the progress bar 60 pixels narrower than its toolbar whenever the tree is resized.
        mnuPB.Width = mnuTS.Width - 60
    End Sub

    ''' <summary>
    ''' Each add button first switches the toolbar to its picking mode, then runs the pick loop with
    ''' its relation code: 2 from here, 3 for the same shaft, 4 for the same gear.
    ''' </summary>
    Private Sub TS_HinzuZahnrad_Click(sender As Object, e As EventArgs) Handles TS_HinzuZahnrad.Click
        Anzeige(1)
        ZahnräderWählen(2)
    End Sub

    Private Sub TS_HinzuAufGleicherWelle_Click(sender As Object, e As EventArgs) Handles TS_HinzuAufGleicherWelle.Click
        Anzeige(2)
        ZahnräderWählen(3)
    End Sub

    Private Sub TS_HinzuAmGleichenZahnrad_Click(sender As Object, e As EventArgs) Handles TS_HinzuAmGleichenZahnrad.Click
        Anzeige(3)
        ZahnräderWählen(4)
    End Sub

    Private Sub TS_ZeileLöschen_Click(sender As Object, e As EventArgs) Handles TS_PosLöschen.Click

        ' Level 0 is the root, which cannot be deleted. Removing a node also removes its children.
        ' With no selection, the exception is swallowed and only the toolbar is refreshed.
        Try
            If L.SelectedNode.Level > 0 Then
                L.Nodes.Remove(L.SelectedNode)
                gesichert = False
            End If
        Catch ex As Exception
        End Try

        Anzeige()

    End Sub

    Private Sub TS_AllesLöschen_Click(sender As Object, e As EventArgs) Handles TS_AllesLöschen.Click

        ListeLöschen(True)
        ' gesichert is set True only when the list is empty afterwards.
        If L.GetNodeCount(True) = 1 Then gesichert = True

        Anzeige()

    End Sub

    Private Sub TS_Ausrichten_Click(sender As Object, e As EventArgs) Handles TS_Ausrichten.Click

        ' Alignment runs only when CAD.ObjektSuchen(True) returns 2. Here the whole alignment is
        ' bracketed by CAD.ZurückAnfang and CAD.ZurückEnde.
        If CAD.ObjektSuchen(True) = 2 Then

            CAD.StatusAnzeige(Me.Text & " " & Sp.ZAA(20), False, True)
            CAD.ZurückAnfang()
            AusrichtenUndAnimation(True, False)
            CAD.BksSetzen()
            CAD.StatusAnzeige("", False, True)
            CAD.ZurückEnde()

        End If

    End Sub

    Private Sub TS_Öffnen_Click(sender As Object, e As EventArgs) Handles TS_Öffnen.Click

        Dim Auswahl As AcadSelectionSet
        Dim dat As Definitionen.ZahnradInfo = Nothing

        Dim weiter As Boolean = True

        ' Unsaved changes would be lost because ListeLöschen replaces the tree, so the user must
        ' confirm first.
        If gesichert = False Then
            If MsgBox(Sp.ZAA(21) + vbNewLine + Sp.ZAA(22), MsgBoxStyle.YesNo + vbMsgBoxSetForeground + MsgBoxStyle.Question, Me.Text) = MsgBoxResult.No Then weiter = False
        End If
        If weiter = True Then

            ' Disables AfterSelect highlighting and the settings handlers while the tree is
            ' rebuilt node by node.
            aktuall = False

            If CAD.ObjektSuchen(True) = 2 Then

                ' Called before Add reuses the same selection set name; the set is then filled
                ' with every entity in the drawing.
                CAD.AuswahlsatzVorhandenLöschen("ZENDERO_F_XDATA")
                Auswahl = Definitionen.BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_F_XDATA")
                Auswahl.Select(AcSelect.acSelectionSetAll)

                ZeichnungsListe.Clear()

                For i As Integer = 0 To Auswahl.Count - 1
                    Dim obj As AcadEntity
                    obj = Auswahl.Item(i)
                    ' "-" means the entity carries no list entry. Any other text is split as
                    ' position|level|image|text, so "003|2|4|abc" gives ListenPosition 3, Ebene 2
                    ' and Art 4.
                    Dim txt As String = CAD.ASK_ZahnradInfoListeLesen(obj)
                    If txt <> "-" Then
                        Dim txtArr As System.Array
                        txtArr = txt.Split("|"c)
                        ZeichnungsListe.Add(New ZahnradList With {.ListenPosition = txtArr(0),
                                                              .Ebene = txtArr(1),
                                                              .Art = txtArr(2),
                                                              .Text = txtArr(3),
                                                              .Obj = obj})

                    End If
                Next i

                If ZeichnungsListe.Count = 0 Then
                    MsgBox(Sp.ZAA(23), MsgBoxStyle.Information + vbMsgBoxSetForeground, Me.Text)

                Else

                    ' TS_Sichern numbers nodes in visible order, so ascending ListenPosition puts
                    ' every parent before its children.
                    ZeichnungsListe.Sort(AddressOf DatenKleinsterWertZuerst)

                    Dim PosNode, Vorher As TreeNode
                    ' Resets to the single root, which ListeLöschen selects, so PosNode starts at
                    ' level 0.
                    ListeLöschen(False)
                    PosNode = Me.L.SelectedNode
                    For i As Short = 0 To ZeichnungsListe.Count - 1

                        With ZeichnungsListe(i)
                            ' When the selected node is at the entry's level or deeper, the code
                            ' walks back through previous visible nodes to the first one shallower
                            ' than Ebene and appends the entry as its last child. Otherwise the
                            ' entry becomes a child of PosNode. For example, a level 2 entry
                            ' following another level 2 node is appended under the level 1 node
                            ' above them.
                            Select Case L.SelectedNode.Level

                                Case .Ebene
                                    Dim a As Short
                                    ' The walk takes at most i + 1 steps back.
                                    For a = i To 0 Step -1
                                        Vorher = L.SelectedNode.PrevVisibleNode
                                        L.SelectedNode = Vorher
                                        If L.SelectedNode.Level < .Ebene Then
                                            PosNode = Vorher.Nodes.Insert(Vorher.Nodes.Count, "", .Text, .Art, .Art)
                                            Exit For
                                        Else
                                            PosNode = L.SelectedNode.NextVisibleNode
                                        End If
                                    Next a

                                ' When the current node is deeper, the walk goes back to the first
                                ' node whose level is lower than Ebene and appends the entry under it.
                                Case Is > .Ebene
                                    Dim a As Short
                                    For a = i To 0 Step -1
                                        Vorher = L.SelectedNode.PrevVisibleNode
                                        L.SelectedNode = Vorher
                                        If L.SelectedNode.Level < .Ebene Then
                                            PosNode = Vorher.Nodes.Insert(Vorher.Nodes.Count, "", .Text, .Art, .Art)
                                            Exit For
                                        Else
                                            PosNode = L.SelectedNode.NextVisibleNode
                                        End If
                                    Next a

                                Case Else
                                    PosNode = PosNode.Nodes.Add("", .Text, .Art, .Art)

                            End Select

                            ' The Tag is filled from the entity's current gear record, not from
                            ' the stored text, so later alignment and animation use the record as
                            ' it is now.
                            dat = CAD.ASK_ZahnradInfoLesen(.Obj)

                            ' Selecting the new node makes it the starting point for placing the
                            ' next sorted entry.
                            L.SelectedNode = PosNode
                            PosNode.Tag = dat
                            L.ExpandAll()

                        End With

                    Next i

                    ' The rebuilt tree matches what is stored in the drawing, so it counts as
                    ' saved.
                    gesichert = True
                    Anzeige()

                End If
            End If

            Anzeige()
            aktuall = True
        End If

    End Sub

    Private Sub TS_Sichern_Click(sender As Object, e As EventArgs) Handles TS_Sichern.Click

        ' Saving has two passes. First every entity that still carries a list entry is reset to
        ' "-", so entities whose nodes were deleted drop out. Then each current node writes its
        ' own entry.
        If CAD.ObjektSuchen(True) = 2 Then

            CAD.AuswahlsatzVorhandenLöschen("ZENDERO_F_XDATA")
            Dim Auswahl As AcadSelectionSet = Definitionen.BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_F_XDATA")
            Auswahl.Select(AcSelect.acSelectionSetAll)

            For i As Integer = 0 To Auswahl.Count - 1
                Dim obj As AcadEntity = Auswahl.Item(i)

                Dim txt As String = CAD.ASK_ZahnradInfoListeLesen(obj)
                If txt <> "-" Then CAD.ASK_ZahnradListeSchreiben(obj, "-")
            Next i


            ' ExpandAll is required because NextVisibleNode skips the children of collapsed nodes,
            ' and the loop counts every node.
            L.ExpandAll()
            L.SelectedNode = L.Nodes(0)

            ' Numbering starts at 1 after the root, in visible order. Position 7 at level 1, image
            ' 2, text "abc" is written as "007|1|2|abc".
            For i As Integer = 1 To L.GetNodeCount(True) - 1
                Dim node As TreeNode = L.SelectedNode.NextVisibleNode
                L.SelectedNode = node
                CAD.ASK_ZahnradListeSchreiben(node.Tag.obj, i.ToString.PadLeft(3, "0"c) & "|" & node.Level.ToString & "|" & node.ImageIndex.ToString & "|" & node.Text)
            Next i
            MsgBox(Sp.ZAA(24), MsgBoxStyle.Information, Me.Text)
            gesichert = True
            Anzeige()

        End If

    End Sub

    Private Sub TS_ESC_Click(sender As Object, e As EventArgs)

        If CAD.ObjektSuchen(True) = 2 Then
            CAD.BefehlAbbruch(False)
        End If

    End Sub

    Private Sub TS_AnStart_Click(sender As Object, e As EventArgs) Handles TS_AnStart.Click

        ' When checked after the click, the editing controls are hidden and AusrichtenUndAnimation
        ' is entered without alignment. That call stays in its loop until TS_AnStart is no longer
        ' checked.
        If TS_AnStart.Checked Then
            If CAD.ObjektSuchen(True) = 2 Then
                TS_1.Visible = False
                TS_MittellinieEinAus.Visible = False
                TS_HilfslineEinAus.Visible = False
                TS_AnStart.Image = My.Resources.mnuTsStop
                CAD.StatusAnzeige(Me.Text & " " & Sp.ZAA(20), False, True)
                CAD.BksSichernWsetzen()
                CAD.ZurückAnfang()
                AusrichtenUndAnimation(False, True)

            End If
        Else
            ' The stop side of the toggle finishes what the start side began with
            ' BksSichernWsetzen and ZurückAnfang.
            TS_1.Visible = True
            TS_MittellinieEinAus.Visible = True
            TS_HilfslineEinAus.Visible = True
            TS_AnStart.Image = My.Resources.mnuTsStart

            If CAD.ObjektSuchen(True) = 2 Then
                CAD.ZurückEnde()
                CAD.BksSetzen()
                CAD.StatusAnzeige("", False, True)
            End If

        End If
    End Sub

    Private Sub TS_Richtung_Click(sender As Object, e As EventArgs) Handles TS_RichtungLinks.Click

        ' Ignored while aktuall is False, so the value set during Load is not written back.
        ' AnimationGeändert makes a running loop pick up the new direction on its next pass.
        If aktuall Then

            If TS_RichtungLinks.Checked Then
                Me.TS_RichtungLinks.Image = My.Resources.Ts_ZahnLinks
            Else
                Me.TS_RichtungLinks.Image = My.Resources.Ts_ZahnRechts
            End If

            Reg.Schreiben(Key, "Richtung", TS_RichtungLinks.Checked)
            AnimationGeändert = True
        End If

    End Sub

    Private Sub TS_Schrittweite_EnabledChanged(sender As Object, e As EventArgs) Handles TS_Schrittweite.SelectedIndexChanged

        ' The new step width reaches a running animation through AnimationGeändert, because
        ' ZaDaListeErstellen reads the combo text.
        If aktuall Then
            Reg.Schreiben(Key, "Schrittweite", Me.TS_Schrittweite.Text)
            AnimationGeändert = True

        End If
    End Sub

    Private Sub TS_Schrittweite_MouseHover(sender As Object, e As EventArgs) Handles TS_Schrittweite.MouseHover

        TS_Schrittweite.Focus()

    End Sub

    Private Sub TS_Pause_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TS_Pause.SelectedIndexChanged

        ' The running loop reads the pause again only when it rebuilds ZaDa after
        ' AnimationGeändert.
        If aktuall Then
            Reg.Schreiben(Key, "Pause", Me.TS_Pause.Text)
            AnimationGeändert = True
        End If

    End Sub

    Private Sub TS_Pause_MouseHover(sender As Object, e As EventArgs) Handles TS_Pause.MouseHover

        TS_Pause.Focus()

    End Sub

    Private Sub TS_3dAbUpdate_Click(sender As Object, e As EventArgs) Handles TS_3dAbUpdate.Click

        ' Only persisted here; the animation loop reads the checked state directly on every gear
        ' step.
        If aktuall Then
            Reg.Schreiben(Key, "dmUpdate", TS_3dAbUpdate.Checked)
        End If

    End Sub

    ''' <summary>
    ''' Both line buttons share one handler, which applies the state of both buttons.
    ''' </summary>
    Private Sub TS_MittellinieEinAus_Click(sender As Object, e As EventArgs) Handles TS_MittellinieEinAus.Click, TS_HilfslineEinAus.Click

        LinenEinAus()

    End Sub

#End Region

#Region "Eigene Methoden"

    ''' <summary>
    ''' Ist die Voreinstellung für die Linien auf aus dann bei Programmstart Linien ausblenden
    ''' </summary>
    Private Sub LinenEinAus()

        ' The same third argument, read from O_LS/ME, is used for both Layer.Seite calls; the
        ' first argument follows each button's checked state.
        Dim a As Short = CInt(Reg.Lesen("O_LS", "ME"))

        If CAD.ObjektSuchen(True) = 2 Then
            If TS_MittellinieEinAus.Checked Then Layer.Seite(True, 5, a) Else Layer.Seite(False, 5, a)
            If TS_HilfslineEinAus.Checked Then Layer.Seite(True, 7, a) Else Layer.Seite(False, 7, a)
        End If

    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("zahnradanimation.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' X-Daten der Zahnräder auslesen und in Treeview eintragen.
    ''' </summary>
    ''' <param name="Auswahl">2: Zahnrad 3: Gleiche Welle 4: Am gleichen Zahnrad</param>
    Private Sub ZahnräderWählen(ByVal Auswahl As Short)

        ' The loop ends when Fehler becomes True. That happens when GetEntity throws (for example
        ' when no entity is picked), or after one insertion for relation codes 3 and 4. Code 2
        ' keeps asking until a pick fails.
        Dim Fehler As Boolean

        Dim Text As String = ""
        Dim o As Object = Nothing
        Dim p As Object = Nothing

        Dim dat As Definitionen.ZahnradInfo = Nothing
        Dim aktualNode As TreeNode = Nothing
        Dim Anhängen As TreeNode 'Zahnrad das bei Gleichdrehend behandelt wurde.


        ' Turned off for the whole pick loop so node selection changes do not highlight entities;
        ' it is turned on again even when ObjektSuchen fails.
        aktuall = False

        If CAD.ObjektSuchen(True) = 2 Then

            CAD.StatusAnzeige(Me.Text, False, True)
            CAD.Regen()

            Fehler = False
            CAD.BefehlAbbruch(False)
            Do Until Fehler

                Try
                    Select Case Auswahl
                        Case 2 : Text = Sp.ZAA(36) + vbNewLine + Sp.ZAA(37) + vbNewLine + Sp.ZAA(38) + vbNewLine + Sp.ZAA(39)
                        Case 3 : Text = Sp.ZAA(40) + vbNewLine + Sp.ZAA(39)
                        Case 4 : Text = Sp.ZAA(41) + vbNewLine + Sp.ZAA(39)
                    End Select
                    CAD.VorderGrund()
                    Definitionen.BCadObj.ActiveDocument.Utility.GetEntity(o, p, Text)

                Catch ex As Exception
                    o = Nothing
                    Fehler = True
                End Try

                If o IsNot Nothing Then

                    ' Entities without a gear record give a Kennung of Nothing and are skipped
                    ' without a message.
                    dat = CAD.ASK_ZahnradInfoLesen(o)

                    If dat.Kennung IsNot Nothing Then

                        ' The same-shaft relation rejects entries whose Kennung starts with "ZS".
                        If Auswahl = 3 And dat.Kennung.Substring(0, 2) = "ZS" Then
                            MsgBox(Sp.ZAA(25))

                        Else
                            Select Case dat.Kennung
                                ' Only these Kennung values are accepted; any other record shows
                                ' ZAA(29) and the loop asks again.
                                Case "ZA780_1", "ZA780_4", "ZA780_5",
                                "ZAN780_1", "ZAN780_4", "ZAN780_5",
                                "ZANN780_1", "ZANN780_4", "ZANN780_5",
                                "ZI780_1", "ZI780_4", "ZI780_5",
                                "ZS780_2", "ZS780_3", "ZS780_4", "ZS780_5",
                                "ZSR780_2", "ZSR780_3", "ZSR780_4", "ZSR780_5"

                                    'Eine Kennung im TreeView ausgeben
                                    Select Case dat.Kennung.Substring(0, 2)
                                        ' The χ part is added only when Pvf is non-zero. For m 2
                                        ' and z 20 the node text is ZAA(26) followed by " m2 z20".
                                        Case "ZA" : Text = Sp.ZAA(26) + " m" & dat.m & " z" & dat.z
                                            If dat.Pvf <> 0 Then Text = Text + " χ" & dat.Pvf
                                        Case "ZI" : Text = Sp.ZAA(27) + " m" & dat.m & " z" & dat.z
                                        Case "ZS" : Text = Sp.ZAA(28) + " m" & dat.m
                                        Case Else : Text = "Kennung nicht bekannt"
                                    End Select

                                    aktualNode = Me.L.SelectedNode
                                    Anhängen = aktualNode.Parent

                                    ' The first gear, added while only the root exists and the
                                    ' root is selected, always gets image 1 and the loop
                                    ' continues, whichever add button started it.
                                    If L.SelectedNode.ImageIndex = 0 And L.GetNodeCount(True) = 1 Then
                                        aktualNode = aktualNode.Nodes.Insert(aktualNode.Nodes.Count, "", Text, 1, 1)
                                        Fehler = False 'Weitermachen
                                    Else

                                        Select Case Auswahl
                                            'Normale Liste 0=Fehler 1=Zahnrad 
                                            Case 2 '0:Zahnrad Unten   1:Zahnrad =   2:Zahnrad Unten   3:Zahnrad Oben 4:Mehrfach

                                                ' A gear added to a node with image 0, 3 or 4
                                                ' becomes its child. Added to image 1 or 2, it is
                                                ' appended under that node's parent, so a chain of
                                                ' meshing gears stays on one level. For example, a
                                                ' code 2 gear after the start gear becomes a sibling
                                                ' of the start gear under the root.
                                                Select Case aktualNode.ImageIndex
                                                    Case 0, 3, 4
                                                        aktualNode = aktualNode.Nodes.Insert(aktualNode.Nodes.Count, "", Text, 2, 2)
                                                    Case Else
                                                        aktualNode = Anhängen.Nodes.Add("", Text, 2, 2)
                                                End Select

                                            Case 3 '0:Oben            1:Zahnrad Unten   2:Zahnrad =   3:Zahnrad Oben 4:Mehrfach
                                                aktualNode = aktualNode.Nodes.Insert(aktualNode.Nodes.Count, "", Text, 3, 3)
                                                Fehler = True

                                            Case 4 '0:Mehrfach Unten  1:Zahnrad Unten   2:Zahnrad =   3:Zahnrad Oben 4:Mehrfach
                                                aktualNode = aktualNode.Nodes.Insert(aktualNode.Nodes.Count, "", Text, 4, 4)
                                                Fehler = True

                                        End Select
                                    End If

                                    ' Later code reaches the entity through Tag.obj and the tooth
                                    ' count through Tag.z, both late-bound on this record.
                                    aktualNode.Tag = dat

                                    ' Selecting the new node makes it the attachment point for the
                                    ' next pick.
                                    L.SelectedNode = aktualNode
                                    L.ExpandAll()
                                    L.Refresh()
                                    gesichert = False

                                Case Else
                                    MsgBox(Sp.ZAA(29), MsgBoxStyle.Information, Me.Text)
                            End Select

                        End If

                    End If

                End If

            Loop

            CAD.Prompt(" ...OK", False, True)
            CAD.StatusAnzeige("", False, True)

            Anzeige()
        End If

        aktuall = True

    End Sub

    Private Sub ListeLöschen(ByVal Abfrage As Boolean)
        Dim Start As TreeNode
        Dim Weiter As Boolean

        If Abfrage = True Then
            ' With Abfrage False the list is cleared without asking. Any clear leaves gesichert
            ' False, so callers that want a clean state set it afterwards.
            If MsgBox(Sp.ZAA(30), MsgBoxStyle.YesNo + MsgBoxStyle.Question, Me.Text) = MsgBoxResult.Yes Then Weiter = True Else Weiter = False
        Else
            Weiter = True
        End If

        If Weiter = True Then
            L.Nodes.Clear()
            ' The root uses image 0, which ZaDaListeErstellen treats as no gear (Dr 0).
            Start = L.Nodes.Add("", Sp.ZAA(31), 0, 0)

            L.SelectedNode = Start

            gesichert = False
        End If

    End Sub

    Private Sub AusrichtenUndAnimation(ausrichten As Boolean, animation As Boolean)

        Dim wartezeit As Double
        Dim i As Short

        Dim R(0, 3) As System.Array
        Dim Resultat1 As System.Array
        Dim Resultat2 As System.Array

        Try

            ' Needs the root, the start gear and at least one more node; otherwise only the
            ' ZAA(32)/ZAA(33) message is shown.
            If L.GetNodeCount(True) > 2 Then

                If ausrichten Then
                    ZaDaListeErstellen()

                    ' Starts at index 2, because index 0 is the root and index 1 (the start gear)
                    ' stays where it is. Visible order guarantees that each nodeVorher has already
                    ' been placed before the node aligned to it.
                    For i = 2 To ZaDa.Length - 1
                        Select Case ZaDa(i).Art
                            Case 0, 1
                                'Kein Zahnrad 
                            Case 2
                                'Zahnrad Unten
                                StartAusrichtenAbstand(ZaDa(i).nodeVorher.Tag.obj, ZaDa(i).node.Tag.obj)
                            Case 3
                                'Oben Daten Zahnrad -> Unten bearbeiten
                                StartAusrichtenMittelpunkt(ZaDa(i).nodeVorher.Tag.Obj, ZaDa(i).node.Tag.Obj)
                            Case 4
                                'Mehrfach unten
                                StartAusrichtenAbstand(ZaDa(i).nodeVorher.Tag.obj, ZaDa(i).node.Tag.obj)
                        End Select
                    Next i

                    ' The alignment just rebuilt ZaDa, so a following animation need not rebuild
                    ' it. The animation branch still forces one rebuild to read the pause.
                    AnimationGeändert = False

                End If

                If animation Then

                    Me.mnuPB.Value = 0
                    Me.mnuPB.Visible = True
                    AnimationGeändert = True

                    Do While Me.TS_AnStart.Checked

                        If AnimationGeändert Then
                            ZaDaListeErstellen()
                            wartezeit = Fu.StringInDouble(Me.TS_Pause.Text)
                            AnimationGeändert = False
                        End If

                        ' Index 0 is skipped; Art 0 nodes have Dr 0 anyway.
                        For i = 1 To ZaDa.Length - 1

                            ' Gears rotate about their own insertion point: by +Dr when
                            ' LinksDrehen is set, otherwise by -Dr.
                            If ZaDa(i).LinksDrehen Then
                                If ZaDa(i).Kennung = "ZS" Then

                                    Resultat1 = ZaDa(i).node.Tag.Obj.InsertionPoint
                                    R(0, 3) = {Resultat1(0), Resultat1(1), Resultat1(2)}
                                    Resultat2 = CAD.Polar(R, 0, ZaDa(i).Winkel, ZaDa(i).Abstand)

                                    'Verschiebung berechnen
                                    Resultat2(0) = Resultat1(0) - Resultat2(0)
                                    Resultat2(1) = Resultat1(1) - Resultat2(1)
                                    Resultat2(2) = Resultat1(2) - Resultat2(2)
                                    ZaDa(i).node.Tag.obj.move(Resultat1, Resultat2)

                                Else

                                    ZaDa(i).node.Tag.obj.Rotate(ZaDa(i).node.tag.Obj.InsertionPoint, +ZaDa(i).Dr)

                                End If
                            Else
                                If ZaDa(i).Kennung = "ZS" Then

                                    Resultat1 = ZaDa(i).node.Tag.Obj.InsertionPoint
                                    R(0, 3) = {Resultat1(0), Resultat1(1), Resultat1(2)}
                                    Resultat2 = CAD.Polar(R, 0, ZaDa(i).Winkel, ZaDa(i).Abstand)

                                    Resultat2(0) = Resultat1(0) + Resultat2(0)
                                    Resultat2(1) = Resultat1(1) + Resultat2(1)
                                    Resultat2(2) = Resultat1(2) + Resultat2(2)
                                    ZaDa(i).node.Tag.obj.move(Resultat1, Resultat2)

                                Else

                                    ZaDa(i).node.Tag.obj.Rotate(ZaDa(i).node.tag.Obj.InsertionPoint, -ZaDa(i).Dr)

                                End If
                            End If

                            ' When checked, dmupdate is sent after every single gear step, not
                            ' once per pass.
                            If Me.TS_3dAbUpdate.Checked Then CAD.CommandSend("(Command""_dmupdate"")", False, False)

                        Next i

                        ' The progress bar counts passes and wraps back to 0 after reaching
                        ' Maximum.
                        Fu.Anhalten(wartezeit)
                        If Me.mnuPB.Maximum = Me.mnuPB.Value Then Me.mnuPB.Value = 0 Else Me.mnuPB.Value += 1
                    Loop

                    Me.mnuPB.Visible = False

                End If

            Else
                MsgBox(Sp.ZAA(32) + vbNewLine + Sp.ZAA(33), MsgBoxStyle.Information + vbMsgBoxSetForeground, Me.Text)
            End If

        Catch ex As Exception

            ' Any exception during alignment or animation ends the whole call with ZAA(34) and the
            ' exception text.
            MsgBox(Sp.ZAA(34) + vbNewLine + ex.Message, MsgBoxStyle.Information + vbMsgBoxSetForeground, Me.Text)
        End Try

    End Sub

    Private Sub ZaDaListeErstellen()

        'Es werden nur Zahnräder erstellt
        'Außen/Oben => Innen/Unten 
        '    0==Kein Zahnrad
        '    1==StartMittelpunkt
        '    2==Zahnrad
        '    3==Oben Daten Zahnrad -> Unten bearbeiten
        '    4==Mehrfach, bearbeitung gleiches Zahnrad

        'Unterschiedliche Zahnräder
        'Umdrehungen ermitteln: Drehrichtung aus Antrieb ermitteln.

        Dim i As Short
        Dim Vorher As Short

        Dim AS0 As Double
        Dim ASZ As Double

        ' Each ZaDa index is a node's position in visible order from the root, so every node is
        ' expanded first. GetNodeCount(True) counts collapsed nodes too, but NextVisibleNode skips
        ' them.
        L.ExpandAll()
        ReDim ZaDa(L.GetNodeCount(True) - 1)

        ' VB names are case-insensitive, so AktuAll is the aktuall field; handlers stay disabled
        ' while the list is built.
        Me.AktuAll = False
        L.SelectedNode = L.Nodes(0)

        ' The walk goes through NextVisibleNode, so ZaDa index i matches the node Name set below,
        ' and ZaDa(Vorher) is always an earlier index.
        For i = 0 To ZaDa.Length - 1
            ZaDa(i).node = Me.L.SelectedNode
            ZaDa(i).Art = CShort(ZaDa(i).node.ImageIndex)

            Try
                ' The root has no Tag, so the late-bound read throws and Winkel becomes 0; the
                ' same happens to Kennung below, which becomes "".
                ZaDa(i).Winkel = ZaDa(i).node.Tag.obj.rotation
            Catch ex As Exception
                ZaDa(i).Winkel = 0
            End Try

            Try
                ZaDa(i).Kennung = ZaDa(i).node.Tag.Kennung.ToString.Substring(0, 2)
            Catch ex As Exception
                ZaDa(i).Kennung = ""
            End Try

            Me.L.SelectedNode.Name = i.ToString

            'Vorheriges Zahnrad suchen: nodeVorher
            If Me.L.SelectedNode.PrevNode Is Nothing Then
                If L.SelectedNode.PrevVisibleNode IsNot Nothing Then
                    ZaDa(i).nodeVorher = Me.L.SelectedNode.PrevVisibleNode
                Else
                    ZaDa(i).nodeVorher = Me.ZaDa(i).node
                End If
            Else
                Select Case ZaDa(i).Art
                    Case 2
                        'Zahnrad Unten: Gleiche Ebene wählen, Unterschied 
                        If ZaDa(i).node.Level = Me.L.SelectedNode.PrevVisibleNode.Level Then
                            ZaDa(i).nodeVorher = Me.L.SelectedNode.PrevVisibleNode
                        Else
                            ZaDa(i).nodeVorher = Me.L.SelectedNode.PrevNode
                        End If
                    Case 3, 4
                        '3:Oben Daten Zahnrad -> Unten bearbeiten 4: gleiches zahnrad bearbeiten als 2 aber Drehrichtung gleich
                        ZaDa(i).nodeVorher = Me.L.SelectedNode.Parent
                End Select
            End If

            ' Works because every nodeVorher appears earlier in visible order, so its Name was set
            ' in this pass and its ZaDa entry is already computed.
            Vorher = CInt(ZaDa(i).nodeVorher.Name)

            Select Case ZaDa(i).Art
                Case 0
                    ZaDa(i).Dr = 0
                    ZaDa(i).LinksDrehen = False
                Case 1
                    ' The start gear takes the step width from the combo and its direction from
                    ' TS_RichtungLinks; every other direction follows from it down the chain.
                    ZaDa(i).Dr = Fu.GradInBogenmass(Fu.StringInDouble(Me.TS_Schrittweite.Text))
                    ZaDa(i).LinksDrehen = Me.TS_RichtungLinks.Checked
                Case 2
                    'Zahnrad unten Neue berechnung
                    Dim Kennungnode As String

                    'nodeVorher    ANTRIEB
                    'Kennung                ZAN780_1 
                    Kennungnode = ZaDa(Vorher).Kennung + ZaDa(i).Kennung
                    ' ZAZA, ZAZS and ZSZA reverse the predecessor's direction, while ZIZA and ZAZI
                    ' keep it. Any other pair leaves LinksDrehen at the False that ReDim gave it.
                    Select Case Kennungnode

                        Case "ZAZA"
                            'Zähne Anzahl gleich
                            If ZaDa(Vorher).LinksDrehen Then
                                ZaDa(i).LinksDrehen = False
                            Else
                                ZaDa(i).LinksDrehen = True
                            End If

                        Case "ZIZA"
                            'Wenn Kennung auf _5 Endet 
                            If ZaDa(i).node.Tag.kennung.ToString.EndsWith("_5") Then
                                'ZAN
                                If ZaDa(Vorher).LinksDrehen Then
                                    ZaDa(i).LinksDrehen = True
                                Else
                                    ZaDa(i).LinksDrehen = False
                                End If
                            Else
                                'ZA
                                If ZaDa(Vorher).LinksDrehen Then
                                    ZaDa(i).LinksDrehen = True
                                Else
                                    ZaDa(i).LinksDrehen = False
                                End If
                            End If

                        Case "ZAZI"
                            If ZaDa(i).node.Tag.kennung.ToString.EndsWith("_5") Then
                                'ZAN
                                If ZaDa(Vorher).LinksDrehen Then
                                    ZaDa(i).LinksDrehen = True
                                Else
                                    ZaDa(i).LinksDrehen = False
                                End If
                            Else
                                'ZA
                                If ZaDa(Vorher).LinksDrehen Then
                                    ZaDa(i).LinksDrehen = True
                                Else
                                    ZaDa(i).LinksDrehen = False
                                End If
                            End If

                        Case "ZAZS" 'Zahnrad unten eine Zahnstange
                            If ZaDa(Vorher).LinksDrehen Then
                                ZaDa(i).LinksDrehen = False
                            Else
                                ZaDa(i).LinksDrehen = True
                            End If

                        Case "ZSZA"
                            If ZaDa(Vorher).LinksDrehen Then
                                ZaDa(i).LinksDrehen = False
                            Else
                                ZaDa(i).LinksDrehen = True
                            End If

                    End Select
                    ' The step scales with the tooth ratio: a driver with Dr 0.01 and z 20 gives a
                    ' z 40 gear a step of 0.005.
                    ZaDa(i).Dr = ZaDa(Vorher).Dr * ZaDa(Vorher).node.Tag.z / ZaDa(i).node.Tag.z

                ' Image 3 takes its parent's direction and step unchanged.
                Case 3
                    'Zahnrad oben
                    ZaDa(i).LinksDrehen = ZaDa(Vorher).LinksDrehen
                    ZaDa(i).Dr = ZaDa(Vorher).Dr
                Case 4
                    'Mehrfach
                    'Daten des vorangegangenen Zahnrades anpassen
                    Dim Kennungnode As String

                    Kennungnode = ZaDa(Vorher).Kennung + ZaDa(i).Kennung
                    Select Case Kennungnode

                        Case "ZAZA" 'Zähne Anzahl gleich
                            If ZaDa(Vorher).LinksDrehen Then
                                ZaDa(i).LinksDrehen = False
                            Else
                                ZaDa(i).LinksDrehen = True
                            End If

                        Case "ZIZA", "ZAZI" 'Anzahl der Zähne verschieden 
                            'Wenn Kennung auf _5 Endet 
                            If ZaDa(i).node.Tag.kennung.ToString.EndsWith("_5") Then
                                'ZAN
                                If ZaDa(Vorher).LinksDrehen Then
                                    ZaDa(i).LinksDrehen = True
                                Else
                                    ZaDa(i).LinksDrehen = False
                                End If
                            Else
                                'ZA
                                If ZaDa(Vorher).LinksDrehen Then
                                    ZaDa(i).LinksDrehen = True
                                Else
                                    ZaDa(i).LinksDrehen = False
                                End If
                            End If

                        Case "ZAZS", "ZSZA"
                            'Zahnrad unten eine Zahnstange
                            If ZaDa(Vorher).LinksDrehen Then
                                ZaDa(i).LinksDrehen = False
                            Else
                                ZaDa(i).LinksDrehen = True
                            End If

                        ' An unmatched pair shows "Fehler" and still computes Dr from the tooth
                        ' ratio.
                        Case Else : MsgBox("Fehler")
                    End Select
                    ZaDa(i).Dr = ZaDa(Vorher).Dr * ZaDa(Vorher).node.Tag.z / ZaDa(i).node.Tag.z
            End Select

            Me.L.SelectedNode = Me.L.SelectedNode.NextVisibleNode
        Next i

        ' Second pass for "ZS" entries only. Dr comes from the entry at the neighbouring index
        ' (the next one at index 1, otherwise the previous one), not from nodeVorher.
        For i = 1 To ZaDa.Length - 1
            Select Case ZaDa(i).Kennung
                Case "ZS" 'Zahnstange
                    If i = 1 Then
                        ZaDa(i).Dr = ZaDa(i + 1).Dr
                        AS0 = ZaDa(i + 1).node.Tag.z
                        ASZ = ZaDa(i).node.Tag.m
                        ' π/(2π) cancels to 1/2, so Abstand is z × m × Dr / 2. With z 20, m 2 and
                        ' Dr 0.01 the entry moves 0.2 per step.
                        ZaDa(i).Abstand = AS0 * ASZ * Math.PI / (2 * Math.PI) * ZaDa(i).Dr
                        ' A Kennung ending in "_5" reverses the direction the first pass gave this
                        ' entry.
                        If ZaDa(i).node.Tag.kennung.ToString.EndsWith("_5") Then
                            If ZaDa(i).LinksDrehen Then ZaDa(i).LinksDrehen = False Else ZaDa(i).LinksDrehen = True
                        End If

                    Else
                        ZaDa(i).Dr = ZaDa(i - 1).Dr
                        AS0 = ZaDa(i - 1).node.Tag.z
                        ASZ = ZaDa(i).node.Tag.m
                        ZaDa(i).Abstand = AS0 * ASZ * Math.PI / (2 * Math.PI) * ZaDa(i).Dr
                        If ZaDa(i).node.Tag.kennung.ToString.EndsWith("_5") Then
                            If ZaDa(i).LinksDrehen Then ZaDa(i).LinksDrehen = False Else ZaDa(i).LinksDrehen = True
                        End If


                    End If
            End Select
        Next i

        Me.AktuAll = True


    End Sub

    ''' <summary>
    ''' obj2 von obj1 ausrichten:  Dr ist der Drehwinkel der Zahnräder
    ''' </summary>
    ''' <param name="obj1">Abstand Referenz Objekt</param>
    Private Sub StartAusrichtenAbstand(ByVal obj1 As AcadEntity, ByVal obj2 As AcadEntity)
        Dim koordinaten(10, 3) As Double
        Dim neuePosition(2) As Double
        Dim Normale(2) As Double

        Dim w, Dr2, Dr, Dr0, DrMehrfach, W0, Ws, R1 As Double
        Dim x As Object

        Dim dat1 As Definitionen.ZahnradInfo = CAD.ASK_ZahnradInfoLesen(obj1)
        Dim dat2 As Definitionen.ZahnradInfo = CAD.ASK_ZahnradInfoLesen(obj2)

        ' dat1 comes first in the key, so "ZAZS" means obj1 is the ZA gear and obj2 the ZS entry,
        ' and "ZSZA" the reverse.
        Select Case dat1.Kennung.Substring(0, 2) + dat2.Kennung.Substring(0, 2)

            ' w = m × (z1 + z2) / 2 + Pvf1 + Pvf2 using obj1's module. With m 2, z1 20, z2 30 and
            ' no Pvf, obj2 is placed 50 from obj1.
            Case "ZAZA"
                'Abstand selbe Zahnräder
                'rechter winkel Der Zahnräder ist Normale

                'Beide Zahnrädern zueinander ausrichten

                w = (dat1.m * (dat1.z + dat2.z) / 2 + dat1.Pvf + dat2.Pvf)

                'Koordinaten vnd Rotation des ersten Zahnrades einlesen
                koordinaten(0, 0) = obj1.InsertionPoint(0)
                koordinaten(0, 1) = obj1.InsertionPoint(1)
                koordinaten(0, 2) = obj1.InsertionPoint(2)

                'Koordinaten vnd Rotation des zweiten Zahnrades einlesen
                koordinaten(1, 0) = obj2.InsertionPoint(0)
                koordinaten(1, 1) = obj2.InsertionPoint(1)
                koordinaten(1, 2) = obj2.InsertionPoint(2)


                DrMehrfach = obj1.Rotation

                'Ausrichtungswinkel festlegen
                neuePosition = CAD.Polar(koordinaten, 0, CAD.Angle(koordinaten, 0, 1), w)


                'Abstand der Waagerechten 
                neuePosition(2) = obj2.InsertionPoint(2)

                obj2.Move(obj2.InsertionPoint, neuePosition)
                'Winkel berühren der Zahnradhorizontalen
                koordinaten(1, 0) = obj2.InsertionPoint(0)
                koordinaten(1, 1) = obj2.InsertionPoint(1)
                koordinaten(1, 2) = obj2.InsertionPoint(2)

                ' The last term is a quarter of obj1's angle per tooth in degrees before
                ' GradInBogenmass; for z 20 that is 360 / 20 / 4 = 4.5.
                W0 = -DrMehrfach - (Math.PI / 2) + CAD.Angle(koordinaten, 0, 1) - Fu.GradInBogenmass(360 / dat1.z / 4)
                W0 = Fu.BogenmassImmerPlusMax2PI(W0)

                DrMehrfach = obj2.Rotation
                Ws = -DrMehrfach - (Math.PI / 2) + CAD.Angle(koordinaten, 1, 0) - Fu.GradInBogenmass(360 / dat2.z / 4)
                'Winkel Versatz des 2. Zahnrades
                Ws = Fu.BogenmassImmerPlusMax2PI(Ws)

                'Kleineres Zahnrad immer als zweites Drehen Endstellung richtig berechnen
                'Verhältnis Zähnezahl 
                Ws = Ws + (W0 * dat1.z) / dat2.z
                Ws = Fu.BogenmassImmerPlusMax2PI(Ws)

                ' The rotation axis runs from obj2's insertion point to that point plus its
                ' normal, so obj2 turns in its own plane about its centre.
                Normale = obj2.Normal

                Normale(0) = obj2.InsertionPoint(0) + Normale(0)
                Normale(1) = obj2.InsertionPoint(1) + Normale(1)
                Normale(2) = obj2.InsertionPoint(2) + Normale(2)

                obj2.Rotate3d(obj2.InsertionPoint, Normale, Ws)

                Exit Sub

            ' w = m × (z1 − z2) / 2, which is negative when obj1 has fewer teeth. With m 2, z1 60
            ' and z2 20, obj2 is placed 40 from obj1's centre.
            Case "ZIZA", "ZAZI"
                'Abstand Zahnräder verschieden Zahnradkennung gleich
                'rechter winkel Der Zahnräder ist Normale
                'schnittpunkt mit Tangenten übertragen

                'Beide Zahnrädern zueinander ausrichten
                w = (dat1.m * (dat1.z - dat2.z) / 2)

                'Koordinaten vnd Rotation des ersten Zahnrades einlesen
                koordinaten(0, 0) = obj1.InsertionPoint(0)
                koordinaten(0, 1) = obj1.InsertionPoint(1)
                koordinaten(0, 2) = obj1.InsertionPoint(2)

                'Koordinaten vnd Rotation des zweiten Zahnrades einlesen
                koordinaten(1, 0) = obj2.InsertionPoint(0)
                koordinaten(1, 1) = obj2.InsertionPoint(1)
                koordinaten(1, 2) = obj2.InsertionPoint(2)

                neuePosition = CAD.Polar(koordinaten, 0, CAD.Angle(koordinaten, 0, 1), w)

                'Zahnrad 2 verschieben auf Linie zwischen Zahn 0 in koordinaten
                obj2.Move(obj2.InsertionPoint, neuePosition)

                'Drehwinkel testen
                'W0 Ti zwischen Achse und Normale
                'Die Normale der Zahnräder ist parallel
                koordinaten(1, 0) = obj2.InsertionPoint(0)
                koordinaten(1, 1) = obj2.InsertionPoint(1)
                koordinaten(1, 2) = obj2.InsertionPoint(2)

                Dr = obj1.Rotation
                Dr2 = obj2.Rotation

                W0 = -Dr - (Math.PI / 2) + CAD.Angle(koordinaten, 0, 1) + Fu.GradInBogenmass(360 / dat1.z / 4)
                Normale = obj2.Normal
                ' Here the quarter-tooth term of W0 is added. For obj2 its sign depends on a "_5"
                ' Kennung on obj1 and on whether obj2's normal points to negative Z.
                If dat1.Kennung.ToString.EndsWith("_5") Then
                    If Normale(2) < 0 Then
                        WS = -Dr2 - (Math.PI / 2) + CAD.Angle(koordinaten, 1, 0) + Fu.GradInBogenmass(360 / dat2.z / 4)
                    Else
                        Ws = -Dr2 - (Math.PI / 2) + CAD.Angle(koordinaten, 1, 0) - Fu.GradInBogenmass(360 / dat2.z / 4)
                    End If
                Else
                    Ws = -Dr2 - (Math.PI / 2) + CAD.Angle(koordinaten, 1, 0) - Fu.GradInBogenmass(360 / dat2.z / 4)
                End If

                W0 = Fu.BogenmassImmerPlusMax2PI(W0)
                Ws = Fu.BogenmassImmerPlusMax2PI(Ws)

                'Kleineres Zahnrad immer als zweites Drehen Endstellung richtig berechnen
                'Verhältnis Zähnezahl  
                Ws = Ws - (W0 * dat1.z) / dat2.z
                Ws = Fu.BogenmassImmerPlusMax2PI(Ws)

                Normale(0) = obj2.InsertionPoint(0) + Normale(0)
                Normale(1) = obj2.InsertionPoint(1) + Normale(1)
                Normale(2) = obj2.InsertionPoint(2) + Normale(2)

                obj2.Rotate3d(obj2.InsertionPoint, Normale, Ws)

                Exit Sub

            ' obj1 is the gear and obj2 the "ZS" entry. W0 is the angle of obj2 (derived from its
            ' normal for "_5"), and R1 is obj1's rotation, negated for a "_5" gear whose normal
            ' points to negative Z.
            Case "ZAZS"
                'Zahnrad oben über Zahnstange statt ZAZA also W0 gleich Null

                'Zahnstange mit Zahnrad ausrichten
                'Abstand Zahnräder verschieden Zahnradkennung gleich
                'rechter winkel Der Zahnräder ist Normale
                'schnittpunkt mit Tangenten übertragen

                w = (dat1.m * dat1.z) / 2 + ((dat2.DBH / 2) - dat2.m)
                If dat1.Kennung.EndsWith("_5") Then
                    If obj1.normal(2) < 0 Then
                        R1 = -obj1.Rotation
                    Else
                        R1 = obj1.Rotation
                    End If
                Else
                    R1 = obj1.Rotation
                End If

                If dat2.Kennung.EndsWith("_5") Then
                    W0 = CDbl(Math.Atan2(obj2.normal(1), obj2.normal(0))) - Math.PI
                Else
                    W0 = obj2.rotation
                End If

                'Koordinaten vnd Rotation des ersten Zahnrades einlesen
                koordinaten(0, 0) = obj1.InsertionPoint(0)
                koordinaten(0, 1) = obj1.InsertionPoint(1)


                'Drehwinkel mit Abstand 
                'Koordinaten vnd Rotation des zweiten Zahnrades einlesen
                koordinaten(1, 0) = obj2.InsertionPoint(0)
                koordinaten(1, 1) = obj2.InsertionPoint(1)


                'Zahnlücke bei Option ⊗ mitte 
                x = CAD.Inters(koordinaten, 0, Nothing, W0, 1, Nothing, W0 + (Math.PI / 2), 3)
                koordinaten(2, 0) = x(0)
                koordinaten(2, 1) = x(1)
                koordinaten(2, 2) = x(2)


                x = CAD.Polar(koordinaten, 2, W0 - (Math.PI / 2), w)
                koordinaten(3, 0) = x(0)
                koordinaten(3, 1) = x(1)
                koordinaten(3, 2) = x(2)

                'neue Position der Zahnstange
                CAD.MoveObjekt(obj2, koordinaten, 1, 3)


                'Einfügepunkt Zahnrad/Zahnstange
                koordinaten(1, 0) = obj2.InsertionPoint(0)
                koordinaten(1, 1) = obj2.InsertionPoint(1)
                x = CAD.Inters(koordinaten, 0, Nothing, W0 - (Math.PI / 2), 1, Nothing, W0, 3)

                koordinaten(4, 0) = x(0)
                koordinaten(4, 1) = x(1)
                koordinaten(4, 2) = x(2)


                ' Dr0 is the part of a tooth by which the gear is turned past a whole tooth,
                ' converted to arc length. With z 20 the tooth angle is 2π/20 ≈ 0.314; a value of
                ' 0.471 gives 1.5 teeth, keeps 0.5, and becomes 0.5 × m × π. Fix truncates toward
                ' zero, so a negative value keeps a negative fraction.
                Dr0 = Math.PI + W0 - R1
                Dr0 = Dr0 / (2 * Math.PI / dat1.z)
                Dr0 = Dr0 - Fix(Dr0)

                Dr0 = dat1.m * Math.PI * Dr0

                ' The distance from obj2's insertion point to point 4 is rounded down to whole
                ' pitches of m2 × π; the gear's fraction and a fixed multiple of m2 are then
                ' added.
                Ws = CAD.Distance(koordinaten, 1, 4)
                Ws = Ws / (dat2.m * Math.PI)
                Ws = Fix(Ws) * dat2.m * Math.PI
                Ws = Ws + Dr0
                Ws = Ws + 2.356194490192345 * dat2.m


                x = CAD.Polar(koordinaten, 1, W0, Ws)
                koordinaten(5, 0) = x(0)
                koordinaten(5, 1) = x(1)
                koordinaten(5, 2) = x(2)

                ' obj2 is moved only when point 5 is not exactly one pitch (rounded to four
                ' decimals) from point 4.
                If Math.Round(CAD.Distance(koordinaten, 5, 4), 4) <> Math.Round(Math.PI * dat2.m, 4) Then CAD.MoveObjekt(obj2, koordinaten, 5, 4)

                Exit Sub

            ' Here obj1 is the "ZS" entry and obj2 the gear. The gear is moved from the
            ' intersection point 2 to point 3, which lies w from obj1 at R1 + π/2.
            Case "ZSZA"
                'Zahnstange mit Zahnrad ausrichten
                'Abstand Zahnräder verschieden Zahnradkennung gleich
                'rechter winkel Der Zahnräder ist Normale
                'schnittpunkt mit Tangenten übertragen

                w = (dat1.DBH / 2) - dat1.m + (dat2.m * dat2.z) / 2

                If dat1.Kennung.EndsWith("_5") Then
                    R1 = CDbl(Math.Atan2(obj1.normal(1), obj1.normal(0))) - Math.PI
                Else
                    R1 = obj1.Rotation
                End If

                If dat2.Kennung.EndsWith("_5") Then
                    If obj2.normal(2) < 0 Then
                        W0 = -obj2.Rotation
                    Else
                        W0 = obj2.Rotation
                    End If
                Else
                    W0 = obj2.Rotation
                End If

                'Koordinaten vnd Rotation des ersten Zahnrades einlesen
                koordinaten(0, 0) = obj1.InsertionPoint(0)
                koordinaten(0, 1) = obj1.InsertionPoint(1)


                'Drehwinkel mit Abstand 
                'Koordinaten vnd Rotation des zweiten Zahnrades einlesen
                koordinaten(1, 0) = obj2.InsertionPoint(0)
                koordinaten(1, 1) = obj2.InsertionPoint(1)


                'Zahnlücke bei Option ⊗ mitte 
                x = CAD.Inters(koordinaten, 1, Nothing, R1, 0, Nothing, R1 + (Math.PI / 2), 3)
                koordinaten(2, 0) = x(0)
                koordinaten(2, 1) = x(1)
                koordinaten(2, 2) = x(2)


                x = CAD.Polar(koordinaten, 0, R1 + (Math.PI / 2), w)
                koordinaten(3, 0) = x(0)
                koordinaten(3, 1) = x(1)
                koordinaten(3, 2) = x(2)

                'neue Position der Zahnstange
                CAD.MoveObjekt(obj2, koordinaten, 2, 3)

                'Drehwinkel anpassen zahnlücke mitte
                Ws = CAD.Distance(koordinaten, 2, 1) - 2.356194490192345 * dat2.m
                'Differenz zahnhangles zu Zahnstange
                Dr0 = Ws / (dat1.m * Math.PI)
                Dr0 = Dr0 - Fix(Dr0)
                'In bogenmass umrechnen auf Differenz
                Ws = 2 * Math.PI / dat2.z * Dr0
                'Nach rechts drehen
                obj2.Rotate(obj2.InsertionPoint, Math.PI + R1 - W0 - Ws)

                Exit Sub

            Case Else
                ' Any other pairing shows ZAA(35) and moves nothing.
                MsgBox(Sp.ZAA(35), MsgBoxStyle.Information, Me.Text)
        End Select

    End Sub

    ''' <summary>
    ''' obj2 von obj1 ausrichten: Ausrichten der Mittelpunkte gleiches Zahnrad
    ''' </summary>
    ''' <param name="obj1">MittePunkt Referenz Objekt</param>
    Private Sub StartAusrichtenMittelpunkt(ByVal obj1 As AcadEntity, ByVal Obj2 As AcadEntity)

        Dim Tag1(2) As Double
        Dim Tag2(2) As Double

        Tag1 = obj1.InsertionPoint
        Tag2 = Obj2.InsertionPoint
        Tag1(2) = Tag2(2)
        Obj2.Move(Tag2, Tag1)

    End Sub


    ''' <summary>
    ''' Damit Vorhergehende ebene Größer ist muss kleinster wert als erstes ausgegeben werden.
    ''' </summary>
    Private Function DatenKleinsterWertZuerst(ByVal a As ZahnradList, ByVal b As ZahnradList) As Integer

        With a
            Select Case .ListenPosition
                Case b.ListenPosition : Return 0
                Case Is < b.ListenPosition : Return -1
                Case Else : Return 1
            End Select
        End With

    End Function

    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As MouseEventArgs) Handles L.MouseMove, TS_1.MouseMove, TS_2.MouseMove, mnuTS.MouseMove

    End Sub

    ''' <summary>
    ''' Each array slot drives one button, in this order: TS_2, add gear, same gear, same shaft,
    ''' delete position, delete all, align, open, save, info. Mode 0 depends on the node count;
    ''' modes 1 to 3 are the picking modes, which show only the matching add button plus the info
    ''' text.
    ''' </summary>
    Private Sub Anzeige(Optional ByVal Art As Short = 0)
        'Anzeige
        Dim a As Array = Nothing
        Dim Text As String = ""

        Select Case Art

            Case 0

                ' With more than two nodes everything but info is shown. With two, TS_2, delete
                ' all and align are hidden. With only the root, just add and open are shown. Save
                ' appears only while changes are unsaved.
                Select Case Me.L.GetNodeCount(True)
                    Case Is > 2
                        a = New Boolean() {True, True, True, True, True, True, True, True, False, False}
                        If gesichert Then
                            a(8) = False
                        Else
                            a(8) = True
                        End If

                    Case 2 'Alles anzeigen ohne löschen - Liste

                        a = New Boolean() {False, True, True, True, True, True, False, True, False, False}
                        If gesichert Then
                            a(8) = False
                        Else
                            a(8) = True
                        End If

                    Case 0, 1
                        'Laden Alles aus
                        a = New Boolean() {False, True, False, False, False, False, False, True, False, False}

                End Select

            Case 1
                a = New Boolean() {False, True, False, False, False, False, False, False, False, True}
                Text = Sp.ZAA(42) + vbNewLine + Sp.ZAA(43)

            Case 2
                a = New Boolean() {False, False, False, True, False, False, False, False, False, True}
                Text = Sp.ZAA(42) + vbNewLine + Sp.ZAA(43)

            Case 3 'Gleicher Drehwinkel
                a = New Boolean() {False, False, True, False, False, False, False, False, False, True}
                Text = Sp.ZAA(42) + vbNewLine + Sp.ZAA(43)

        End Select

        Me.TS_2.Visible = CBool(a(0))
        Me.TS_HinzuZahnrad.Visible = CBool(a(1))
        Me.TS_HinzuAmGleichenZahnrad.Visible = CBool(a(2))
        Me.TS_HinzuAufGleicherWelle.Visible = CBool(a(3))
        Me.TS_PosLöschen.Visible = CBool(a(4))
        Me.TS_AllesLöschen.Visible = CBool(a(5))
        Me.TS_Ausrichten.Visible = CBool(a(6))
        Me.TS_Öffnen.Visible = CBool(a(7))
        Me.TS_Sichern.Visible = CBool(a(8))
        Me.TS_Info.Visible = CBool(a(9))
        Me.TS_Info.Text = Text

    End Sub

    ''' <summary>
    ''' Mouse movement over the tree, the toolbars or the exit item passes the form and whether it
    ''' holds focus to Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles L.MouseMove, TS_1.MouseMove, TS_2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove

        Call Fenster.InVordergrund(Me, Me.ContainsFocus)

    End Sub

#End Region

End Class
End Namespace
