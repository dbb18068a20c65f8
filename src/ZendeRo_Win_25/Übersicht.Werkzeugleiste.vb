' Handles the toolbar menu and the group tree of the Übersicht form. Window moves and resizes go
' to Fenster, menu toggles are stored through Reg under Übersicht.Key, and the tree's check boxes
' switch whole groups of entries on or off. The Boolean aktuall is the shared gate: handlers act
' only while it is True. Code that changes the form itself clears it first, so the Move, Resize or
' AfterCheck events it raises neither save nor cascade. After a settings change, mnuTsAk or
' AnzeigeAK rebuilds the display, and hovering a tree node colours the matching menu strip items.
Namespace ZendeRo_Win_25
Partial Public Class Übersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The window position is stored only while aktuall is True, so a move made from code, such as
    ''' the minimise in mnuTsMin_Click, is not recorded.
    ''' </summary>
    Private Sub Übersicht_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Me.aktuall Then Fenster.Schieben(Me)
    End Sub

    ''' <summary>
    ''' The size is saved under Übersicht.Key only while aktuall is True, for the same reason as in
    ''' the Move handler.
    ''' </summary>
    Private Sub Übersicht_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.aktuall Then Fenster.GrößeSichern(Me, Übersicht.Key)
    End Sub

    ''' <summary>
    ''' Three parallel arrays of four entries each are passed: titles, descriptions and embed
    ''' markup. The entry at the same index in every array belongs to the same video, so adding or
    ''' removing a video means editing all three arrays together.
    ''' </summary>
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Video.Anzeigen(Me.Text, New String() {"Applikation trifft BricsCAD - PM mechanical 2D, 3D und 3D²",
                                              Sp.GC3(0),
                                              "PM vom Desktop aus starten",
                                              "Power Point Präsentation von PM mechanical 2D, 3D und 3D²"},
                        New String() {"ASK Eldabex präsentiert PM mechanical 2D, 3D und 3D², einem Tool zur professionellen Zeichnungserstellung in allen Bereichen der Konstruktion.",
                                      "Diese Gewinde haben eine echte Gewindefunktion und können mit einem 3D-Drucker gedruckt werden!",
                                      "PM können Sie nicht nur von BricsCAD über die Werkzeugkästen starten sondern auch vom Desktop aus.",
                                      "Das PM mechanical 2D, 3D und 3D² ist eine Applikation für BricsCAD Lite, Pro, BIM, Mechanik und Ultimate..."},
                        New String() {"<iframe width=""1280"" height=""720"" src=""https://www.youtube.com/embed/Fcqanba_Y10"" title=""Applikation trifft BricsCAD - PM mechanical 2D, 3D und 3D²"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>",
                                      "<iframe width=""1280"" height=""720"" src=""https://www.youtube.com/embed/DHtP-TLLW3w"" title=""3D-Drucken mit PM mechanical 3D² und BricsCAD"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>",
                                      "<iframe width=""1186"" height=""640"" src=""https://www.youtube.com/embed/UnhbmoUrTwM"" title=""PM vom Desktop aus starten"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>",
                                      "<iframe width=""1280"" height=""720"" src=""https://www.youtube.com/embed/88I54UyRjU8"" title=""Power Point Präsentation von PM mechanical 2D, 3D und 3D²"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"})
    End Sub

    ''' <summary>
    ''' This is skipped while aktuall is False, so setting Checked from code does not write back.
    ''' Otherwise it persists the extended flag and re-runs the layout with Start False.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If Me.aktuall Then
            Reg.Schreiben(Übersicht.Key, "TsErw", Me.mnuTsErw.Checked)
            Me.mnuTsAk(False)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the extended toggle, this runs regardless of aktuall. It stores the fixed flag and
    ''' lets Fenster.Anpassen reapply the layout with the same mode argument 4 that mnuTsAk uses.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Übersicht.Key, "TsFix", Me.mnuTsFix.Checked)
        Fenster.Anpassen(Me, Übersicht.Key, 4)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the state change so the Move and Resize events raised by
        ' minimising do not overwrite the stored position and size.
        Me.aktuall = False
        Me.WindowState = FormWindowState.Minimized
        Me.aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Me.HilfeStart()
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Recomputes the toolbar layout from the menu strip items; the Start argument is not read in
    ''' this method.
    ''' </summary>
    Public Sub mnuTsAk(Start As Boolean)
        Dim Anzahl As Short = 8

        Dim btBreite As Short
        Dim btHöhe As Short
        Dim tsHöhe As Short
        Dim AnzahlZeile As Short
        Dim AnzahlGruppe As Short

        ' AnzahlIcon(Anzahl) allocates indices 0 to 8, one counter per separator-delimited group.
        Dim AnzahlIcon(Anzahl) As Short

        Dim SeprarorGruppe As Short
        Dim MaximaleAnzahlButtonsProGruppe As Short
        Dim MaxS As Short

        ' This read and conversion happen before the Try, so a failure here reaches the caller
        ' instead of being swallowed.
        Dim s As Short = CType(Reg.Lesen(Übersicht.Key, "AS"), Short)

        btBreite = 96
        btHöhe = 22

        Try

            ' Counting runs only when the extended mode is off. Items whose name ends in
            ' _Separator advance the group index, and other enabled items increase that group's
            ' count. Example: enabled items a, b, x_Separator, c give counts 2 and 1.
            If Not CType(Reg.Lesen(Übersicht.Key, "TsErw"), Boolean) Then
                tsHöhe = Me.mnuÜbersicht.Items.Item(0).Height
                MaxS = 0
                SeprarorGruppe = 0
                For MhTs As Short = 0 To Me.mnuÜbersicht.Items.Count - 1
                    If Me.mnuÜbersicht.Items.Item(MhTs).Name.EndsWith("_Separator") Then
                        SeprarorGruppe += 1
                    ElseIf Me.mnuÜbersicht.Items.Item(MhTs).Enabled Then
                        AnzahlIcon(SeprarorGruppe) += 1
                    End If
                    ' MaxS is updated after every item, separators included, so it always holds
                    ' the largest group count seen so far; in the example above it ends at 2.
                    MaxS = Math.Max(MaxS, AnzahlIcon(SeprarorGruppe))
                Next
            End If

            ' This call runs in both modes. Any exception from the counting or from this call is
            ' caught and discarded, so nothing inside the Try reaches the caller.
            Fenster.Anpassen(Me, Key, 4)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Returns the rows needed for AnzahlIcon buttons at MaximaleAnzahlButtonsProZeile per row,
    ''' rounding the division up by repeated subtraction. Example: 10 icons at 4 per row gives Rest
    ''' 10, 6, 2, -2 and therefore 3 rows; 0 icons gives 0.
    ''' </summary>
    Private Function AnzahlZeile(AnzahlIcon As Short, MaximaleAnzahlButtonsProZeile As Short) As Short
        Dim Rest As Short = AnzahlIcon
        AnzahlZeile = 0
        If Rest > 0 Then
            Do While Rest > 0
                Rest -= MaximaleAnzahlButtonsProZeile
                AnzahlZeile += 1
            Loop
        End If
    End Function

    Private Sub L_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles L.AfterCheck
        If Me.aktuall Then

            ' The previous aktuall value is kept and the flag cleared, because setting Checked on
            ' child nodes below raises AfterCheck again. With the flag off, those nested calls do
            ' nothing; the flag is restored at the end.
            Dim aktuall As Boolean = Me.aktuall
            Me.aktuall = False

            Dim TreeNode As TreeNode = e.Node
            Dim tnS() As TreeNode

            Dim Key As String = e.Node.Name
            Dim value As Boolean = e.Node.Checked

            ' iTa marks which groups must pass the new state to their children: the root A_ marks
            ' all, and a group node marks its own index. Any other node is a single entry and is
            ' written directly to the registry under its own name.
            Dim iTa(8) As Boolean
            Dim t As Short
            Select Case Key
                Case "A_"
                    iTa(0) = True
                    iTa(1) = True
                    iTa(2) = True
                    iTa(3) = True
                    iTa(4) = True
                    iTa(5) = True
                    iTa(6) = True
                    iTa(7) = True
                    iTa(8) = True
                Case "A_Z_"
                    iTa(0) = True
                Case "A_3_"
                    iTa(1) = True
                Case "A_S_"
                    iTa(3) = True
                Case "A_B_"
                    iTa(4) = True
                Case "A_M_"
                    iTa(5) = True
                Case "A_V_"
                    iTa(6) = True
                Case "A_P_"
                    iTa(7) = True
                Case "A_O_"
                    iTa(8) = True
                Case Else
                    Reg.Schreiben(Übersicht.Key, TreeNode.Name, TreeNode.Checked)
            End Select

            ' Each group block finds its node anywhere in the tree by name, then writes and sets
            ' every child to the clicked node's value; the group node's own state is not stored.
            If iTa(0) Then
                tnS = Me.L.Nodes.Find("A_Z_", True)
                For t = 0 To tnS(0).Nodes.Count - 1
                    Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                    tnS(0).Nodes(t).Checked = value
                Next t
            End If
            If iTa(1) Then
                tnS = Me.L.Nodes.Find("A_3_", True)
                ' Only this group's propagation is wrapped in a Try whose exceptions are
                ' discarded.
                Try
                    For t = 0 To tnS(0).Nodes.Count - 1
                        Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                        tnS(0).Nodes(t).Checked = value
                    Next t
                Catch ex As Exception
                End Try
            End If
            If iTa(3) Then
                tnS = Me.L.Nodes.Find("A_S_", True)
                For t = 0 To tnS(0).Nodes.Count - 1
                    Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                    tnS(0).Nodes(t).Checked = value
                Next t
            End If
            If iTa(4) Then
                tnS = Me.L.Nodes.Find("A_B_", True)
                For t = 0 To tnS(0).Nodes.Count - 1
                    Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                    tnS(0).Nodes(t).Checked = value
                Next t
            End If
            If iTa(5) Then
                tnS = Me.L.Nodes.Find("A_M_", True)
                For t = 0 To tnS(0).Nodes.Count - 1
                    Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                    tnS(0).Nodes(t).Checked = value
                Next t
            End If
            If iTa(6) Then
                tnS = Me.L.Nodes.Find("A_V_", True)
                For t = 0 To tnS(0).Nodes.Count - 1
                    Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                    tnS(0).Nodes(t).Checked = value
                Next t
            End If
            If iTa(7) Then
                tnS = Me.L.Nodes.Find("A_P_", True)
                For t = 0 To tnS(0).Nodes.Count - 1
                    Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                    tnS(0).Nodes(t).Checked = value
                Next t
            End If
            If iTa(8) Then
                tnS = Me.L.Nodes.Find("A_O_", True)
                For t = 0 To tnS(0).Nodes.Count - 1
                    Reg.Schreiben(Übersicht.Key, tnS(0).Nodes(t).Name, value)
                    tnS(0).Nodes(t).Checked = value
                Next t
            End If

            ' AnzeigeAK refreshes the display from the new settings before aktuall is restored.
            Me.AnzeigeAK()
            Me.aktuall = aktuall

        End If
    End Sub

    ''' <summary>
    ''' Highlights the menu items belonging to the hovered node's group. All items are first reset
    ''' to transparent so only one group stays coloured.
    ''' </summary>
    Private Sub L_NodeMouseHover(sender As Object, e As TreeNodeMouseHoverEventArgs) Handles L.NodeMouseHover
        Dim MhTs As Short
        Dim Farbe As Color = Color.LightSkyBlue
        Dim sName As String = e.Node.Name

        For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
            Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Color.Transparent
        Next MhTs

        ' Names of two characters or fewer, such as the root A_, colour every item.
        If sName.Length <= 2 Then
            For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
            Next MhTs
        Else
            ' The first four characters of the node name pick the group, and items are matched by
            ' the five-character prefix mnu plus the group letter. For example, node A_M_x colours
            ' items whose names start with mnuM_.
            Select Case e.Node.Name.Substring(0, 4)
                Case "A_Z_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnuZ_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
                Case "A_3_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnu3_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
                Case "A_S_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnuS_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
                Case "A_B_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnuB_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
                Case "A_M_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnuM_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
                Case "A_V_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnuV_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
                Case "A_P_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnuP_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
                Case "A_O_"
                    For MhTs = 0 To Me.mnuÜbersicht.Items.Count - 1
                        If Me.mnuÜbersicht.Items.Item(MhTs).Name.Substring(0, 5) = "mnuO_" Then Me.mnuÜbersicht.Items.Item(MhTs).BackColor = Farbe
                    Next MhTs
            End Select
        End If
        Me.Timer1.Start()
        ' Refresh repaints the strip at once, so the new colours appear while the pointer is still
        ' over the node.
        Me.mnuÜbersicht.Refresh()
    End Sub

End Class
End Namespace
