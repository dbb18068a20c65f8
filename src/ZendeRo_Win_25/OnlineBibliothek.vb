' Lets the user browse a remote SFTP download folder as a tree of checkable nodes, preview a
' drawing's .wmf image, and copy checked folders and items into a local directory. The registry
' value "Programm" is read once in Load and picks both the remote root and the local root. Shown
' connects and builds the tree, and each node's Tag holds its remote path: folder tags end with
' "/", while item tags have no extension. The shared flag aktuall gates the tree handlers and the
' bulk actions, so that Checked changes made by code do not re-enter AfterCheck. The OK button
' runs KopierenDaten, which walks the tree, prepares each local folder, downloads files and then
' asks the owning module to refresh.
Imports System.ComponentModel
Imports System.IO
Imports Renci.SshNet.Sftp
Imports System.Windows.Forms.TreeNode
Imports System.Drawing.Color
Imports ZendeRo_Win_25.Strato

Namespace ZendeRo_Win_25
Public Class OnlineBibliothek

#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' False while Load and Shown run, and false while any routine changes Checked states itself.
    ''' AfterCheck, AfterSelect, ListeWählen and KopierenDaten do nothing unless it is true.
    ''' </summary>
    Public aktuall As Boolean
#Enable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' Registry section under which the splitter position and window size are stored.
    ''' </summary>
    Public Const Key = "OB"
    ''' <summary>
    ''' One of "PM", "BB", "BS", "TE" or "RE" from the registry. Any other value leaves both roots
    ''' unset, and KopierenDaten then falls to its Case Else with an empty target path.
    ''' </summary>
    Private ProgrammWahl As String
    ''' <summary>
    ''' Local root folder. Remote-relative parts are appended to it directly, with no separator
    ''' inserted.
    ''' </summary>
    Private PfadFestplattenStammVerzeichnis As String
    ''' <summary>
    ''' Remote root, starting and ending with "/". Every folder Tag built from it therefore also
    ''' ends with "/".
    ''' </summary>
    Private UrlDatenPfad As String

    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    Private Sub OnlineBibliothek_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        aktuall = False

        ' Despite their names, "Wmin" holds the splitter distance, "Wmax" the form width and
        ' "Hmin" the form height. They are read just below and written back in Closing.
        Reg.Vorgabe(Key, "Wmin", 270)
        Reg.Vorgabe(Key, "Wmax", 600)
        Reg.Vorgabe(Key, "Hmin", 400)

        SC1.SplitterDistance = Reg.Lesen(Key, "Wmin")
        Width = Reg.Lesen(Key, "Wmax")
        Height = Reg.Lesen(Key, "Hmin")

        ProgrammWahl = Reg.Lesen(Key, "Programm").ToString
        Dim Trenner = "  -  "
        Select Case ProgrammWahl
            Case "PM"
                UrlDatenPfad = "/Download/PM-Daten-Konstruktion/"
                Text = Sp.OB(0) & Programm.Überschrift & Trenner & Sp.ZPv(0)
                ' PM first copies the PmDownload path into V_OE/ProjektPfadAK and then reads it
                ' back as the local root, so the project module and this form share one root.
                Reg.Schreiben("V_OE", "ProjektPfadAK", Reg.Lesen("Pfad", "PmDownload").ToString)
                PfadFestplattenStammVerzeichnis = Reg.Lesen("V_OE", "ProjektPfadAK")
                SC1.Panel1Collapsed = False
            Case "BB"
                UrlDatenPfad = "/Download/PM-Daten-Bohrloch/"
                Text = Sp.OB(0) & Programm.Überschrift & Trenner & Sp.BB3(0)
                PfadFestplattenStammVerzeichnis = Reg.Lesen("Pfad", "BohrBild")
                SC1.Panel1Collapsed = False
            Case "BS"
                UrlDatenPfad = "/Download/PM-Daten-BuS/"
                Text = Sp.OB(0) & Programm.Überschrift & Trenner & Sp.BuS(0)
                PfadFestplattenStammVerzeichnis = Reg.Lesen("Pfad", "Block")
                SC1.Panel1Collapsed = False
            Case "TE"
                UrlDatenPfad = "/Download/PM-Daten-TE/"
                Text = Sp.OB(0) & Programm.Überschrift & Trenner & Sp.Te(0)
                PfadFestplattenStammVerzeichnis = Reg.Lesen("Pfad", "Vorlagen")
                SC1.Panel1Collapsed = False
            Case "RE"
                UrlDatenPfad = "/Download/PM-Daten-RE/"
                Text = Sp.OB(0) & Programm.Überschrift & Trenner & Sp.Ref(0)
                PfadFestplattenStammVerzeichnis = Reg.Lesen("Pfad", "ProgrammDaten")
                ' Only RE collapses Panel1.
                SC1.Panel1Collapsed = True
        End Select

        AW.Text = Sp.OB(13)
        AL.Text = Sp.OB(14)
        mnuTsFehler.Text = Sp.A(38)

        Visible = False

        ' The tooltips and the control box depend on the "mTT" option.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True

            TT.SetToolTip(InfoBild, Sp.A(67))
            TT.SetToolTip(L, Sp.OB(10) & vbCrLf & Trenner & Sp.OB(11) & vbCrLf & Trenner & Sp.OB(12))

            mnuTsOK0.ToolTipText = Sp.OB(9)
            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        InfoBild.Image = Nothing
        L.Nodes.Clear()

        mnuTS.Cursor = Cursors.Hand

        ' Assigned again outside the If, so these two tooltips are set even when mTT is off.
        mnuTsHilf.ToolTipText = Sp.A(28)
        mnuTsAus.ToolTipText = Sp.A(29)

    End Sub

    Private Sub OnlineBibliothek_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Cursor = Cursors.WaitCursor
        L.Cursor = Cursors.WaitCursor

        ' Short pause before the blocking network calls that follow.
        Anhalten(0.1)

        ' The timer keeps the connection icon current through OnlineAnzeigeAK.
        OnlineTimer.Start()

        L.Nodes.Clear()

        ' If there is no internet or no connection, a message is shown and the tree stays empty.
        ' aktuall is still set true at the end.
        If InternetOk() Then
            If Verbinden() Then
                mnuTsFehler.Text = Sp.OB(19)

                Anhalten(0.1)

                Try
                    Dim Lv, V, SubV, SubSubV, SubSubSubV, dSubSubSubSubV, BV, BSubV, BSubSubV, BSubSubSubSubV, BSubSubSubSubSubV As String
                    Dim Nbl, Nb, Nc, Nd, Ns, No As TreeNode
                    Dim LvL, VL, SubVL, SubSubVL, SubSubSubVL, BvL As Short


                    Dim List = VerzeichnisLesen(UrlDatenPfad)
                    ' Each listing is walked from its last entry down to index 2, so entries 0 and
                    ' 1 are never added, and a listing of two or fewer entries adds nothing.
                    For LvL = List.Count - 1 To 2 Step -1
                        If Not List(LvL).IsDirectory Then
                            ' Files become leaf nodes only if they are .wmf files.
                            NamenInTagSchreiben(List(LvL).Name, L.Nodes)
                        Else
                            Lv = List(LvL).Name
                            ' The full remote path serves as both node key and Tag. For example,
                            ' root "/Download/PM-Daten-BuS/" and folder "A" give
                            ' "/Download/PM-Daten-BuS/A/".
                            BV = UrlDatenPfad & Lv & "/"
                            Nbl = L.Nodes.Add(BV, Lv)
                            Nbl.Tag = BV

                            Dim SubList = VerzeichnisLesen(BV)
                            For BvL = SubList.Count - 1 To 2 Step -1
                                If Not SubList(BvL).IsDirectory Then
                                    NamenInTagSchreiben(SubList(BvL).Name, Nbl)
                                Else
                                    V = SubList(BvL).Name
                                    BSubV = BV & V & "/"
                                    Nb = Nbl.Nodes.Add(BSubV, V)
                                    Nb.Tag = BSubV

                                    Dim SubSubList = VerzeichnisLesen(BSubV)
                                    For VL = SubSubList.Count - 1 To 2 Step -1
                                        If Not SubSubList(VL).IsDirectory Then
                                            NamenInTagSchreiben(SubSubList(VL).Name, Nb)
                                        Else
                                            SubV = SubSubList(VL).Name
                                            ' Rebuilt from all the names; the result equals BSubV
                                            ' & SubV & "/".
                                            BSubSubV = BV & V & "/" & SubV & "/"
                                            Nc = Nb.Nodes.Add(BSubSubV, SubV)
                                            Nc.Tag = BSubSubV

                                            Dim SubSubSubList = VerzeichnisLesen(BSubSubV)
                                            For SubVL = SubSubSubList.Count - 1 To 2 Step -1
                                                If Not SubSubSubList(SubVL).IsDirectory Then
                                                    NamenInTagSchreiben(SubSubSubList(SubVL).Name, Nc)
                                                Else
                                                    SubSubV = SubSubSubList(SubVL).Name
                                                    Dim BSubSubSubV = BV & V & "/" & SubV & "/" & SubSubV & "/"
                                                    Nd = Nc.Nodes.Add(BSubSubSubV, SubSubV)
                                                    Nd.Tag = BSubSubSubV

                                                    Dim SubSubSubSubList = VerzeichnisLesen(BSubSubSubV)
                                                    For SubSubVL = SubSubSubSubList.Count - 1 To 2 Step -1
                                                        If Not SubSubSubSubList(SubSubVL).IsDirectory Then
                                                            NamenInTagSchreiben(SubSubSubSubList(SubSubVL).Name, Nd)
                                                        Else
                                                            SubSubSubV = SubSubSubSubList(SubSubVL).Name
                                                            BSubSubSubSubV = BV & V & "/" & SubV & "/" & SubSubV & "/" & SubSubSubV & "/"
                                                            Ns = Nd.Nodes.Add(BSubSubSubSubV, SubSubSubV)
                                                            Ns.Tag = BSubSubSubSubV

                                                            Dim SubSubSubSubSubList = VerzeichnisLesen(BSubSubSubSubV)
                                                            For SubSubSubVL = SubSubSubSubSubList.Count - 1 To 2 Step -1
                                                                If Not SubSubSubSubSubList(SubSubSubVL).IsDirectory Then
                                                                    NamenInTagSchreiben(SubSubSubSubSubList(SubSubSubVL).Name, Ns)
                                                                Else
                                                                    dSubSubSubSubV = SubSubSubSubSubList(SubSubSubVL).Name
                                                                    BSubSubSubSubSubV = BV & V & "/" & SubV & "/" & SubSubV & "/" & SubSubSubV & "/" & dSubSubSubSubV & "/"
                                                                    ' Folders below the fifth folder level are not
                                                                    ' listed. Each gets a single red marker node with
                                                                    ' Tag "STOP" instead.
                                                                    No = Ns.Nodes.Add(BSubSubSubSubSubV, "Maximale Verzeichniseben überschritten")
                                                                    No.BackColor = Red
                                                                    No.Tag = "STOP"
                                                                End If
                                                            Next
                                                        End If
                                                    Next
                                                End If
                                            Next
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    Next

                    mnuTsFehler.Text = "Wählen Sie ein Verzeichniss aus."

                Catch ex As Exception
                    ' On any exception the part of the tree built so far is kept.
                    mnuTsFehler.Text = "Starten Sie Online Bibliothek neu."
                End Try

            Else
                Meldung.FehlerAnzeige(Sp.OB(20) & vbCrLf & vbCrLf & Sp.OB(21), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
            End If
        Else
            Meldung.FehlerAnzeige(Sp.OB(22) & vbCrLf & vbCrLf & Sp.OB(23), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
        End If

        aktuall = True

        Cursor = Cursors.Default
        L.Cursor = Cursors.Default
        Exit Sub
    End Sub

    Private Sub OnlineBibliothek_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Writes back the same three values that Load reads.
        Reg.Schreiben(Key, "Wmin", SC1.SplitterDistance)
        Reg.Schreiben(Key, "Wmax", Width)
        Reg.Schreiben(Key, "Hmin", Height)
    End Sub

    ''' <summary>
    ''' Adds a node only for names ending in ".wmf". Text and Tag drop the extension, while the key
    ''' keeps it. For example, parent Tag "/D/A/" and "Teil.wmf" give text "Teil", Tag "/D/A/Teil"
    ''' and key "/D/A/Teil.wmf". nod is typed Object, so its Nodes and Tag members are resolved at
    ''' run time.
    ''' </summary>
    Private Sub NamenInTagSchreiben(Namen As String, nod As Object)
        If Namen.EndsWith(".wmf") Then
            Dim N As TreeNode = nod.Nodes.Add(nod.Tag & Namen, Namen.Substring(0, Namen.Length - 4))
            Namen = Namen.Replace(".wmf", "")
            N.Tag = nod.Tag & Namen
        End If
    End Sub

    Private Sub OnlineBibliothek_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("online_bibliothek.html")
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ' InfoBild.Tag holds the local temp path of the last previewed .wmf, set in AfterSelect.
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    Private Sub L_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles L.AfterCheck
        ' aktuall is cleared first, so the Checked changes below do not fire this logic again.
        If aktuall Then
            aktuall = False
            L.CollapseAll()

            ' Checking a top-level node copies its state to every node whose Tag starts with its
            ' own Tag. ExpandAll makes those nodes reachable through NextVisibleNode. Other roots
            ' stay collapsed, so the walk passes only over them and does not change them.
            If e.Node.Level = 0 Then
                Dim auswahl = e.Node.Checked
                e.Node.ExpandAll()

                Dim nd As TreeNode = e.Node.NextVisibleNode
                Do Until nd Is Nothing
                    If nd.Tag.ToString.StartsWith(e.Node.Tag) Then
                        nd.Checked = auswahl
                    End If
                    nd = nd.NextVisibleNode
                Loop
            Else
                ' For deeper nodes the user's change is undone. By hand, only whole top-level
                ' folders can be checked; ListeWählen can still check any node.
                If e.Node.Checked Then
                    e.Node.Checked = False
                Else
                    e.Node.Checked = True
                End If
            End If

            mnuTsFehler.Text = "<= Hier klicken zum downloaden..."
            aktuall = True
        End If
    End Sub


    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        Try
            If aktuall Then
                If InternetOk() Then
                    mnuTsFehler.Text = ""
                    InfoBild.Image = Nothing

                    ' Item Tags have no extension, so the preview image is the Tag plus ".wmf".
                    Dim UrlWmNa As String = e.Node.Tag & ".wmf"
                    Dim UrlTxNa As String = e.Node.Tag.Substring(0, e.Node.Tag.Length - 5) & ".txt"

                    Dim PfWmNa As String = Reg.Lesen("Pfad", "Temp")
                    ' Tick-stamped names give every preview fresh temp files; earlier files are
                    ' not removed here.
                    Dim PfTxNa = PfWmNa & "OnlineTxt_" & DateTime.Now.Ticks.ToString & ".txt"

                    If Not Directory.Exists(PfWmNa) Then
                        Directory.CreateDirectory(PfWmNa)
                    End If

                    PfWmNa = PfWmNa & "OnlineWmf_" & DateTime.Now.Ticks.ToString & ".wmf"

                    If DownloadFile(UrlWmNa, PfWmNa) Then
                        ' The image is loaded through a read-only stream.
                        Using FromStream = New FileStream(PfWmNa, FileMode.Open, FileAccess.Read)
                            InfoBild.Image = Drawing.Image.FromStream(FromStream)
                        End Using
                        InfoBild.Tag = PfWmNa
                        If DownloadFile(UrlTxNa, PfTxNa) Then
                            Dim LesenHin = File.ReadAllLines(PfTxNa)
                            ' The seventh line of the .txt selects the backdrop: "0" black, "1"
                            ' gray, "2" white, anything else gray. A file with fewer than seven
                            ' lines throws, and the Catch below clears the preview.
                            Select Case LesenHin(6)
                                Case "0"
                                    InfoBild.BackColor = Black
                                Case "1"
                                    InfoBild.BackColor = Gray
                                Case "2"
                                    InfoBild.BackColor = White
                                Case Else
                                    InfoBild.BackColor = Gray
                            End Select
                        Else
                            ' Without a .txt, the backdrop takes the color of pixel (1,1) of the
                            ' downloaded image.
                            Using BMP As New Bitmap(PfWmNa)
                                Dim b = BMP.GetPixel(1, 1)
                                InfoBild.BackColor = b
                            End Using
                        End If
                    Else
                        InfoBild.Image = Nothing
                        mnuTsFehler.Text = Sp.Fe(11)
                    End If
                Else
                    InfoBild.Image = Nothing
                    mnuTsFehler.Text = Sp.OB(22)
                End If
            End If
        Catch ex As Exception
            ' Any failure in the preview clears the image silently, without a message.
            InfoBild.Image = Nothing
        End Try
    End Sub

    Private Sub AW_Click(sender As Object, e As EventArgs) Handles AW.Click
        ' AW checks every node; AL below clears every node.
        ListeWählen(True)
    End Sub

    Private Sub AL_Click(sender As Object, e As EventArgs) Handles AL.Click
        ListeWählen(False)
    End Sub

    ''' <summary>
    ''' OK-Melden
    ''' </summary>
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Cursor = Cursors.WaitCursor

        ' The OK button and PanelA are hidden while the copy runs and shown again afterwards.
        mnuTsOK0.Visible = False
        PanelA.Visible = False
        mnuTsFehler.Text = Sp.A(38)

        Anhalten(0.1)

        KopierenDaten()

        mnuTsFehler.Text = ""
        SC1.Enabled = True
        mnuTsOK0.Visible = True
        PanelA.Visible = True

        Cursor = Cursors.Default

        Exit Sub
    End Sub

    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Video.Anzeigen(Text, {"PM mechanical - Online-Bibliothek"},
                       {"Die Online-Bibliothek wird von den Befehlen 3D² Bohrbilder, Baugruppen - Konstruktion, B&S Manager, Tablett-Emulator und Kunden-Referenz-Liste benötigt, um aktuelle Zeichnungen und Daten vom Nordwerk-Server zu downloaden."},
                       {"<iframe width=""1081"" height=""608"" src=""https://www.youtube.com/embed/38a4C0gqR5g"" title=""PM mechanical - Online-Bibliothek"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"})
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("online_bibliothek.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        ' While mnuTsFix is checked, this menu item does not close the form.
        If Not mnuTsFix.Checked Then
            Close()
        End If
    End Sub


    ''' <summary>
    ''' Expands every root so that NextVisibleNode reaches all nodes, then sets Checked on each one
    ''' while aktuall is false, which keeps AfterCheck out. The tree is collapsed again only after
    ''' clearing.
    ''' </summary>
    Private Sub ListeWählen(ListePosWählen As Boolean)
        ' Does nothing before the tree is built or when it is empty.
        If aktuall AndAlso L.Nodes.Count > 0 Then
            aktuall = False

            For a As Short = 0 To L.Nodes.Count - 1
                L.Nodes(a).ExpandAll()
            Next

            Dim Pos = L.Nodes(0)
            Pos.Checked = ListePosWählen

            Do Until Pos.NextVisibleNode Is Nothing
                Pos = Pos.NextVisibleNode
                Pos.Checked = ListePosWählen
            Loop
            aktuall = True

            If ListePosWählen = False Then
                L.CollapseAll()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Processes the checked nodes in tree order and leaves each processed node unchecked.
    ''' </summary>
    Private Sub KopierenDaten()
        Dim Pfad = ""
        Dim ListeText = ""
        Dim Suche = ""
        Dim Bild As Short

        If aktuall AndAlso L.Nodes.Count > 0 Then
            L.Cursor = Cursors.WaitCursor
            Cursor = Cursors.WaitCursor

            Anhalten(0.05)

            aktuall = False
            ' After CollapseAll, NextVisibleNode steps only over the roots, except inside checked
            ' folders, which are expanded as they are reached. Children of unchecked folders are
            ' never visited.
            L.CollapseAll()

            Dim Nod = L.Nodes(0)

            Anhalten(0.1)

            ' Liste(True) marks the current node green. Liste(False) then unchecks it and returns
            ' the next visible node, which for an expanded folder is its first child.
            Do While Nod IsNot Nothing

                If Nod.Checked Then
                    ' A trailing "/" marks a folder; anything else is an item.
                    If Nod.Tag.ToString.EndsWith("/") Then
                        mnuTsFehler.Text = "Prüfe und lese Verzeichnisdaten"
                        Nod = Liste(Nod, True)

                        Nod.Expand()

                        Anhalten(0.1)

                        Select Case ProgrammWahl
                            Case "PM"
                                ' PM and BS mirror the remote path below the local root. Example:
                                ' tag "/Download/PM-Daten-BuS/A/B/" appends "A\B\" ("A/B/" under Mono,
                                ' whose Bitmap below takes no "\").
                                Pfad = PfadFestplattenStammVerzeichnis & Nod.Tag.ToString.Replace(UrlDatenPfad, "").Replace("/", Path.DirectorySeparatorChar)
                                Suche = ""
                                ' PM stores the subfolder relative to the root for the project
                                ' module.
                                Reg.Schreiben("V_OE", "ProjektUnterVerzeichnisAK", Pfad.Substring(PfadFestplattenStammVerzeichnis.Length))
                            Case "BS"
                                Pfad = PfadFestplattenStammVerzeichnis & Nod.Tag.ToString.Replace(UrlDatenPfad, "").Replace("/", "\")
                                Suche = ""
                            Case "BB", "TE"
                                ' InStrRev gives the 1-based position of the last "/", which is
                                ' used here as a 0-based start. For a folder Tag that ends in "/"
                                ' this yields "", so Pfad is the bare local root. Suche then
                                ' limits deletion to files whose names start with the folder's
                                ' text.
                                Pfad = PfadFestplattenStammVerzeichnis & Nod.Tag.ToString.Substring(InStrRev(Nod.Tag, "/")).Replace("/", "\")
                                Suche = Nod.Text
                            Case "RE"
                                Pfad = PfadFestplattenStammVerzeichnis & Nod.Tag.ToString.Substring(InStrRev(Nod.Tag, "/")).Replace("/", "\")
                                ' RE always targets the "KundenListe\" subfolder of its root.
                                Pfad = Pfad & "KundenListe\"
                                Suche = ""
                            Case Else
                                ' With an empty Pfad, Directory.Exists is false, and
                                ' CreateDirectory("") throws into the MsgBox below.
                                Pfad = ""
                                Suche = ""
                        End Select

                        ' An existing target is emptied into the recycle bin: all of its files
                        ' when Suche is empty, otherwise only the names that start with Suche.
                        ' Errors on single files are ignored. A missing target is created instead.
                        If Directory.Exists(Pfad) Then
                            Dim Daten = Directory.GetFiles(Pfad, "*.*")
                            For a As Integer = 0 To Daten.Length - 1
                                If Suche = "" Then
                                    Try
                                        My.Computer.FileSystem.DeleteFile(Daten(a), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                                    Catch ex As Exception
                                    End Try
                                Else
                                    Try
                                        ' File name after the last "\".
                                        Dim DateiName = Daten(a).ToString.Substring(InStrRev(Daten(a).ToString, "\"))
                                        If DateiName.StartsWith(Suche) Then
                                            My.Computer.FileSystem.DeleteFile(Daten(a), Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next
                        Else
                            Try
                                Directory.CreateDirectory(Pfad)
                            Catch ex As Exception
                                MsgBox(Pfad & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Text)
                            End Try
                        End If

                        ' Folder names are collected, separated by "|", for the info log written
                        ' at the end.
                        ListeText = ListeText & Nod.Text & "|"

                        mnuTsFehler.Text = Sp.A(38)

                        Dim NodVL = VerzeichnisLesen(Nod.Tag)
                        ' Skips entries 0 and 1. Files other than .wmf and .dwg are downloaded
                        ' here at folder level; the drawings come through the item nodes.
                        For Bild = 2 To NodVL.Count - 1
                            If NodVL(Bild).FullName.EndsWith(".wmf") Then
                            ElseIf NodVL(Bild).FullName.EndsWith(".dwg") Then
                            Else
                                DownloadFile(NodVL(Bild).FullName, Pfad & NodVL(Bild).Name)
                            End If
                        Next
                        Nod = Liste(Nod, False)
                    Else
                        ' Pfad still holds the target of the last folder handled in this walk. An
                        ' item therefore lands in the folder whose processing expanded it.
                        Nod = Liste(Nod, True)

                        Try
                            ' Name after the last "/"; for example, Tag "/D/A/Teil" gives "Teil".
                            Dim Buld = Nod.Tag.ToString.Substring(InStrRev(Nod.Tag, "/"))
                            DownloadFile(Nod.Tag & ".wmf", Pfad & Buld & ".wmf")
                            ' The .dwg is fetched before the preview steps, so an exception in
                            ' them does not skip it.
                            DownloadFile(Nod.Tag & ".dwg", Pfad & Buld & ".dwg")
                            Select Case ProgrammWahl
                                Case "BS"
                                    ' The .txt name is the item name minus its last five
                                    ' characters. It is read from the local folder, where the
                                    ' folder step downloaded the non-drawing files. For example,
                                    ' "Teil12345" gives "Teil.txt".
                                    Dim LesenHin = File.ReadAllLines(Pfad & Buld.Substring(0, Buld.Length - 5) & ".txt")
                                    Select Case LesenHin(6)
                                        Case "0"
                                            InfoBild.BackColor = Black
                                        Case "1"
                                            InfoBild.BackColor = Gray
                                        Case "2"
                                            InfoBild.BackColor = White
                                        Case Else
                                            InfoBild.BackColor = Gray
                                    End Select
                                Case Else
                                    ' The other programs take the backdrop color from pixel (1,1)
                                    ' of the downloaded .wmf.
                                    Using BMP As New Bitmap(Pfad & Buld & ".wmf")
                                        Dim b = BMP.GetPixel(1, 1)
                                        InfoBild.BackColor = b
                                    End Using
                            End Select

                            Using FromStream = New FileStream(Pfad & Buld & ".wmf", FileMode.Open, FileAccess.Read)
                                InfoBild.Image = Drawing.Image.FromStream(FromStream)
                            End Using
                        Catch ex As Exception
                            ' A failure is reported with the node's Tag and the walk goes on.
                            MsgBox(Nod.Tag & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Text)
                        End Try

                        Nod = Liste(Nod, False)
                    End If
                Else
                    Nod = Nod.NextVisibleNode
                End If
            Loop

            ' After the walk the owning module is refreshed. BS passes the target of the last
            ' folder handled, with "\" trimmed.
            Select Case ProgrammWahl
                Case "PM"
                    ProjektVerwaltung.L0_ProjektVerzeichnisAK(True, False, True, PfadFestplattenStammVerzeichnis)
                Case "BS"
                    BuS.SVL_Hinzu(Pfad.Trim("\"))
                Case "RE"
                    KundenRefListeLesen(Referenzliste.KuListeTeile)
                Case Else
            End Select

            ListeText = ListeText.Trim("|")

            ' A log entry is written only if at least one folder was copied.
            If ListeText <> "" Then
                InfoFileSchreiben("DWG-" & ProgrammWahl, "Download " & ProgrammWahl & ": " & ListeText)
            End If

            aktuall = True
            L.Cursor = Cursors.Default
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, SC1.Panel2.MouseMove, L.MouseMove, InfoBild.MouseMove, mnuTS.MouseMove
        ' Mouse movement over the main areas passes this form and its focus state to
        ' Fenster.InVordergrund.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

    Private Sub OnlineTimer_Tick(sender As Object, e As EventArgs) Handles OnlineTimer.Tick
        OnlineAnzeigeAK()
    End Sub

    Private Sub OnlineAnzeige_Click(sender As Object, e As EventArgs) Handles OnlineAnzeige.Click
        Dim ok As Boolean
        ' Toggles the connection, and shows a message if the toggle fails.
        If Verbunden() Then
            ok = Schliesen()
        Else
            ok = Verbinden()
        End If

        If Not ok Then
            MsgBox(Sp.OB(15), MsgBoxStyle.Information, Text)
        End If
    End Sub

    ''' <summary>
    ''' Public, so it can also be called from outside the form. It mirrors Strato.Verbunden in the
    ''' icon and its tooltip.
    ''' </summary>
    Public Sub OnlineAnzeigeAK()
        If Strato.Verbunden Then
            OnlineAnzeige.Image = My.Resources.online_ON
            OnlineAnzeige.ToolTipText = Sp.OB(24)
        Else
            OnlineAnzeige.Image = My.Resources.online_OFF
            OnlineAnzeige.ToolTipText = Sp.OB(15)
        End If
    End Sub


    ''' <summary>
    ''' markieren=True highlights the node, scrolls it into view and returns the same node. False
    ''' resets its color, unchecks it and returns the next visible node. Inside KopierenDaten
    ''' aktuall is false, so that uncheck does not run AfterCheck.
    ''' </summary>
    Private Function Liste(node As TreeNode, markieren As Boolean) As TreeNode
        If markieren Then
            node.BackColor = Green
            node.EnsureVisible()
            Anhalten(0.1)
            Return node
        Else
            node.BackColor = White
            node.Checked = False
            Return node.NextVisibleNode
        End If
    End Function

End Class
End Namespace
