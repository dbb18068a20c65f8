' Lists DIN nut standards as nodes of L, fills L1 and L2 with the sizes of the chosen standard,
' and draws the chosen view of the selected size into the drawing as a block. The selection lives
' in the stored setting KeyBrowserAk, such as "DIN934_3_G1": standard, view number (0 for a root
' node, 1 to 4 for its children) and thread group. Most methods split it on "_" to pick their
' case. Load fills L1 and L2, Shown builds L and selects the stored node, and only then is aktuall
' set, which most handlers check before storing anything.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Namespace ZendeRo_Win_25
Friend Class Muttern
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Setting group for this form's own values; the options shared with other forms (mM, vZ, mG,
	''' mTT, MlÜs) are read and written under "O_EI" instead.
	''' </summary>
	Public Const [Key] As String = "M_MU"
	''' <summary>
	''' Guard flag: False while the code itself changes controls (load, tree rebuild, list reload,
	''' minimizing), so the CheckedChanged, selection, resize and move handlers don't store those
	''' programmatic changes. It is cleared again wherever a reload would otherwise feed back into
	''' the handlers.
	''' </summary>
	Public aktuall As Boolean
	Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable
	''' <summary>
	''' Defaults are registered before any read, so each later Reg.Lesen finds a value. The default
	''' KeyBrowserAk "DIN439A_1_G1" names standard DIN439A, view 1, group 1, matching the GW default
	''' of 1. The form stays invisible while it is set up. The stored group is checked and L1 and L2
	''' are filled while aktuall is still False, so none of these assignments are written back. L
	''' itself is built later, in Form_Shown.
	''' </summary>
	Private Sub Form_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

		Reg.Vorgabe(Key, "L", 0)
		Reg.Vorgabe(Key, "T", 0)

		Reg.Vorgabe(Key, "Wmin", 300)
		Reg.Vorgabe(Key, "Wmax", 600)
		Reg.Vorgabe(Key, "Hmin", 690)
		Reg.Vorgabe(Key, "Hmax", 690)

		Reg.Vorgabe(Key, "KeyBrowserAk", "DIN439A_1_G1")
		Reg.Vorgabe(Key, "GW", 1)

		Reg.Vorgabe(Key, "TsErw", False)
		Reg.Vorgabe(Key, "TsFix", False)

		Text = Sp.Mu(0) & Definitionen.Programm.Überschrift

		mM.Text = Sp.A(1)
		vZ.Text = Sp.A(0)
		mG.Text = Sp.A(3)
		L1T.Text = Sp.Sch(5)

		Visible = False

		' The "mTT" option switches the control box and all tooltips on or off together. With it
		' off the form has no control box, so the form is closed with ESC or mnuTsAus.
		If CBool(Reg.Lesen("O_EI", "mTT")) Then
			ControlBox = True
			TT.Active = True

			TT.SetToolTip(GW_1, Sp.A(16))
			TT.SetToolTip(GW_2, Sp.A(17))
			TT.SetToolTip(GW_3, Sp.A(18))

			TT.SetToolTip(InfoBild, Sp.A(67))
			TT.SetToolTip(BrowserMGT, Sp.A(108))

			mnuTsOK0.ToolTipText = "Fügt die gewählte Mutter ein."
			mnuTsOK1.ToolTipText = "Fügt die gewählte Mutter mehrfach ein. Abbruch mit der ESC-Taste."
			mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch die gewählte Mutter."

			mnuTsErw.ToolTipText = Sp.A(25)
			mnuTsFix.ToolTipText = Sp.A(26)
			mnuTsMin.ToolTipText = Sp.A(27)
			mnuTsHilf.ToolTipText = Sp.A(28)
			mnuTsAus.ToolTipText = Sp.A(29)

		Else
			ControlBox = False
			TT.Active = False
		End If

		' Only the values 1 to 3 check one of the three options. Any other stored value leaves all
		' of them unchecked, and BrowserAnzeige would then add no nodes at all.
		Select Case CInt(Reg.Lesen(Key, "GW"))
			Case 1 : GW_1.Checked = True
			Case 2 : GW_2.Checked = True
			Case 3 : GW_3.Checked = True
		End Select

		' ListeEinlesen runs before L has any nodes. It works only from the stored KeyBrowserAk,
		' and with aktuall False its row restore doesn't store an index. The option boxes assigned
		' next are then not written back either.
		aktuall = False
		ListeEinlesen()
		mM.Checked = Reg.Lesen("O_EI", "mM")
		vZ.Checked = Reg.Lesen("O_EI", "vZ")
		mG.Checked = Reg.Lesen("O_EI", "mG")

		mnuTS.Cursor = Cursors.Hand

		mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
		mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

		Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 40, BrowserMGT, True)

		' Called again with the same arguments from mnuTsErw_Click and mnuTsFix_Click, after the
		' new flag has been stored.
		Fenster.Anpassen(Me, Key, 4)

	End Sub


	''' <summary>
	''' Order matters here. BrowserAnzeige selects the stored node, and AnzeigeAK needs that node in
	''' L.SelectedNode to enable or disable the controls. aktuall is still False, so the AfterSelect
	''' raised by the selection returns early and L1 and L2 stay as Form_Load filled them. User
	''' changes are stored only after this point.
	''' </summary>
	Private Sub Form_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

		BrowserAnzeige()
		AnzeigeAK()
		L.Select()
		aktuall = True

	End Sub

	Private Sub HelpButton_Clicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked

		Fu.HilfeDateiStart("muttern.htm")

	End Sub

	Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

		Fenster.WennMöglichSchließen(Me)

	End Sub


	''' <summary>
	''' While mnuTsFix is checked, the ESC button can't close the form; mnuTsAus_Click still closes
	''' it without that check.
	''' </summary>
	Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click

		If mnuTsFix.Checked Then Exit Sub

		Close()

	End Sub

	Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click

		Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)

	End Sub

	''' <summary>
	''' The three option boxes are stored under "O_EI", not Key. The aktuall check keeps the values
	''' assigned in Form_Load from being written straight back.
	''' </summary>
	Private Sub mM_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckedChanged

		If aktuall Then Reg.Schreiben("O_EI", "mM", mM.Checked)

	End Sub

	Private Sub vZ_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckedChanged

		If aktuall Then Reg.Schreiben("O_EI", "vZ", vZ.Checked)

	End Sub

	Private Sub mG_CheckedChanged(sender As Object, e As EventArgs) Handles mG.CheckedChanged

		If aktuall Then Reg.Schreiben("O_EI", "mG", mG.Checked)

	End Sub

	''' <summary>
	''' Size is saved only while aktuall is True. Resizing during load, and the minimize done by
	''' mnuTsMin_Click with aktuall cleared, therefore don't overwrite the stored size.
	''' </summary>
	Private Sub Scheiben_Resize(sender As Object, e As EventArgs) Handles Me.Resize

		If aktuall Then Fenster.GrößeSichern(Me, Key)

	End Sub
	''' <summary>
	''' Same guard as the resize handler, so moves during load and minimizing are not passed on.
	''' </summary>
	Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move

		If aktuall Then Fenster.Schieben(Me)

	End Sub

	''' <summary>
	''' Switches how L is shown and rebuilds it. aktuall is True here, so reselecting the stored
	''' node raises L_AfterSelect, which rewrites KeyBrowserAk and refreshes the enabled controls.
	''' </summary>
	Private Sub BrowserMGT_Click(sender As Object, e As EventArgs) Handles BrowserMGT.Click

		Fu.BrowserUmschaltenMitBilderText(Me, L, ImagelistFürListe, 40, BrowserMGT, False)
		BrowserAnzeige()

	End Sub

	''' <summary>
	''' Stores the picked node as the new KeyBrowserAk; picking "DIN934_3" in group 1 stores
	''' "DIN934_3_G1". L1 and L2 are reloaded only when the standard before the first "_" changes.
	''' Going from DIN934_1 to DIN934_3 keeps the rows and the chosen size, while going to DIN936_1
	''' reloads them. aktuall is cleared during the reload, so the row restore inside ListeEinlesen
	''' doesn't run L2_SelectionChanged.
	''' </summary>
	Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
		If Not aktuall Then Exit Sub

		Dim TNq As TreeNode
		Dim ViSplitq As Array
		Dim ViSplita As Array

		TNq = e.Node
		ViSplitq = TNq.Name.Split("_")
		' Read before the write below, so it still holds the previous standard for the comparison.
		ViSplita = Reg.Lesen(Key, "KeyBrowserAk").Split("_")

		Reg.Schreiben(Key, "KeyBrowserAk", TNq.Name & "_G" & Reg.Lesen(Key, "GW"))

		If ViSplitq(0) <> ViSplita(0) Then
			aktuall = False
			ListeEinlesen()
			aktuall = True
		End If

		AnzeigeAK()

	End Sub

	''' <summary>
	''' A root node (view "0") has nothing to draw; any other stored view draws one insert.
	''' Erstellen checks the selected node again itself.
	''' </summary>
	Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick

		Dim ViSplit As Array = Reg.Lesen(Key, "KeyBrowserAk").ToString.Split("_")
		Dim d As String = ViSplit(1).ToString
		If d = "0" Then Exit Sub
		Erstellen(0)

	End Sub
	''' <summary>
	''' Rebuilds L from scratch according to GW_1 to GW_3. Group 3 shows only DIN431A and DIN431B.
	''' Groups 1 and 2 share DIN439A and DIN1587, and group 1 adds DIN6915. DIN439B, DIN934, DIN936
	''' and DIN985 appear in both groups, with a different ISO text. Each root is named
	''' "&lt;standard&gt;_0" and gets children "_1" to "_4", whose names the rest of the class
	''' parses. Image indices come in fours per standard: DIN431A and B share 0 to 3, and DIN6915
	''' reuses DIN934's 12 to 15.
	''' </summary>
	Private Sub BrowserAnzeige()
		Dim KnColl As TreeNode
		Dim ViSplit As Array
		Dim str() As String
		Dim g1 As String = " - "

		L.Nodes.Clear()

		If GW_3.Checked Then
			Dim dk As String = "DIN431A"
			KnColl = L.Nodes.Add(dk & "_0", dk, 0, 0)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 0, 0)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 1, 1)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 2, 2)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 3, 3)
			' When ProgArtWahl is 0, the fourth child is greyed and tagged "2D". That child is the
			' view Erstellen builds as solids. Erstellen leaves at once for any node with a Tag,
			' so that view can't be created in this mode. Each block below repeats this step.
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_3.Checked Then
			Dim dk As String = "DIN431B"
			KnColl = L.Nodes.Add(dk & "_0", dk, 0, 0)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 0, 0)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 1, 1)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 2, 2)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 3, 3)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_1.Checked Or GW_2.Checked Then
			Dim dk As String = "DIN439A"
			KnColl = L.Nodes.Add(dk & "_0", dk, 4, 4)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 4, 4)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 5, 5)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 6, 6)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 7, 7)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_1.Checked Then
			Dim dk As String = "DIN439B"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 4035)", 8, 8)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 8, 8)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 9, 9)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 10, 10)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 11, 11)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_2.Checked Then
			Dim dk As String = "DIN439B"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 8675)", 8, 8)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 8, 8)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 9, 9)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 10, 10)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 11, 11)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_1.Checked Then
			Dim dk As String = "DIN934"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 4032)", 12, 12)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 12, 12)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 13, 13)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 14, 14)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 15, 15)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_2.Checked Then
			Dim dk As String = "DIN934"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 8673)", 12, 12)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 12, 12)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 13, 13)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 14, 14)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 15, 15)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_1.Checked Then
			Dim dk As String = "DIN936"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 4035)", 16, 16)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 16, 16)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 17, 17)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 18, 18)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 19, 19)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_2.Checked Then
			Dim dk As String = "DIN936"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 8675)", 16, 16)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 16, 16)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 17, 17)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 18, 18)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 19, 19)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_1.Checked Then
			Dim dk As String = "DIN985"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 10511)", 20, 20)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 20, 20)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 21, 21)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 22, 22)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 23, 23)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_2.Checked Then
			Dim dk As String = "DIN985"
			KnColl = L.Nodes.Add(dk & "_0", dk & " (ISO 10512)", 20, 20)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 20, 20)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 21, 21)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 22, 22)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 23, 23)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_1.Checked Or GW_2.Checked Then
			Dim dk As String = "DIN1587"
			KnColl = L.Nodes.Add(dk & "_0", dk, 24, 24)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 24, 24)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 25, 25)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 26, 26)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 27, 27)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		If GW_1.Checked Then
			Dim dk As String = "DIN6915"
			KnColl = L.Nodes.Add(dk & "_0", dk, 12, 12)
			KnColl.Nodes.Add(dk & "_1", Sp.A(98), 12, 12)
			KnColl.Nodes.Add(dk & "_2", Sp.A(99), 13, 13)
			KnColl.Nodes.Add(dk & "_3", Sp.A(97), 14, 14)
			KnColl.Nodes.Add(dk & "_4", Sp.A(102), 15, 15)
			If Definitionen.Programm.ProgArtWahl = 0 Then
				KnColl.Nodes(KnColl.Nodes.Count - 1).ForeColor = Color.Gray
				KnColl.Nodes(KnColl.Nodes.Count - 1).Tag = "2D"
			End If
		End If

		' Restores the stored selection: "DIN934_3_G1" searches the whole tree for "DIN934_3". If
		' the stored standard isn't part of the current group, nothing is found and this step
		' selects nothing.
		ViSplit = Reg.Lesen(Key, "KeyBrowserAk").ToString.Split("_")

		Dim node As TreeNode() = L.Nodes.Find(ViSplit(0) & "_" & ViSplit(1), True)

		If node.Length <> 0 Then
			If ViSplit(1) <> "0" Then node(0).Expand()
			L.SelectedNode = node(0)
		End If

	End Sub

	''' <summary>
	''' Option buttons also raise CheckedChanged for the one being unchecked. Only the one becoming
	''' checked acts, and only after load.
	''' </summary>
	Private Sub GW_1_CheckedChanged(sender As Object, e As EventArgs) Handles GW_1.CheckedChanged

		If aktuall And GW_1.Checked Then GW(1)

	End Sub

	Private Sub GW_2_CheckedChanged(sender As Object, e As EventArgs) Handles GW_2.CheckedChanged

		If aktuall And GW_2.Checked Then GW(2)

	End Sub

	Private Sub GW_3_CheckedChanged(sender As Object, e As EventArgs) Handles GW_3.CheckedChanged

		If aktuall And GW_3.Checked Then GW(3)

	End Sub

	''' <summary>
	''' Switches the thread group. It stores the group, rebuilds L, selects the first root node and
	''' stores that as KeyBrowserAk (group 3 gives "DIN431A_0_G3"), then reloads L1 and L2. aktuall
	''' is False throughout, so the selection doesn't reach L_AfterSelect, which is why the key is
	''' written here. The rebuild still searches for the old key, but the explicit selection of
	''' Nodes(0) replaces whatever it found.
	''' </summary>
	Private Sub GW(WahlNr As Short)
		Dim TNq As TreeNode

		aktuall = False
		Reg.Schreiben(Key, "GW", WahlNr)
		BrowserAnzeige()

		' Each of the three groups adds at least two root nodes, so Nodes(0) exists after the
		' rebuild.
		TNq = L.Nodes(0)
		L.SelectedNode = TNq
		Reg.Schreiben(Key, "KeyBrowserAk", TNq.Name & "_G" & Reg.Lesen(Key, "GW"))
		ListeEinlesen()
		aktuall = True

	End Sub

	''' <summary>
	''' Mirrors a pick in L1 onto the same row index of L2 and scrolls that row into view. Selecting
	''' the row then runs L2_SelectionChanged, which stores the index. Errors, such as index -1
	''' while L1 has no selection, are swallowed.
	''' </summary>
	Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
		Try
			If aktuall Then
				L2.Rows(L1.SelectedIndex).Selected = True
				L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
			End If
		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' Stores the selected row index per standard and group, under a key such as "DIN934_G1" built
	''' from the first and third parts of KeyBrowserAk. ListeEinlesen builds the same key to restore
	''' it. aktuall is cleared while L1.Text is set, so L1_SelectedIndexChanged doesn't select the
	''' row again and loop back here.
	''' </summary>
	Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged

		If aktuall = False Then Exit Sub
		' The selection can be empty, for example while rows are being cleared; there is nothing
		' to store then.
		If L2.SelectedRows.Count = 0 Then Exit Sub

		Dim Nr As Short
		Dim ViSplit As Array

		aktuall = False
		ViSplit = Reg.Lesen(Key, "KeyBrowserAk").ToString.Split("_")
		Nr = L2.SelectedRows(0).Index
		Reg.Schreiben(Key, ViSplit(0) & "_" & ViSplit(2), Nr)
		L1.Text = L1.Items.Item(Nr).ToString
		aktuall = True

	End Sub

	Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick

		Dim ViSplit As Array = Reg.Lesen(Key, "KeyBrowserAk").ToString.Split("_")
		Dim d As String = ViSplit(1).ToString
		If d = "0" Then Exit Sub
		Erstellen(0)

	End Sub

	''' <summary>
	''' The argument picks Erstellen's output: 0 for one insert, 1 for a repeated insert, 2 to
	''' replace a chosen block. See the Select Case at the end of Erstellen.
	''' </summary>
	Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click

		Erstellen(0)

	End Sub
	Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click

		Erstellen(1)

	End Sub

	Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click

		Erstellen(2)

	End Sub


	''' <summary>
	''' Stores the new state and reapplies the window layout. Unlike mnuTsFix_Click, this handler
	''' does nothing before load has finished.
	''' </summary>
	Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
		If aktuall Then
			Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
			Fenster.Anpassen(Me, Key, 4)
		End If

	End Sub

	''' <summary>
	''' Not guarded by aktuall; it stores the flag that ESC_Click checks and reapplies the window
	''' layout.
	''' </summary>
	Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click

		Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
		Fenster.Anpassen(Me, Key, 4)

	End Sub

	''' <summary>
	''' aktuall is cleared around minimizing, so the Resize and Move events it raises don't store
	''' the minimized size and position.
	''' </summary>
	Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click

		aktuall = False
		WindowState = FormWindowState.Minimized
		aktuall = True

	End Sub

	Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click

		Fu.HilfeDateiStart("muttern.htm")

	End Sub

	Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click

		Close()

	End Sub

	''' <summary>
	''' Enables controls according to the selected view. A root node (level 0) leaves the array at
	''' its default False values, so every listed control is disabled. Names ending in 1, 2 or 3
	''' enable all of them, and a name ending in 4 enables all but vZ; "DIN985_4" gives {True,
	''' False}. This relies on L.SelectedNode being set and on children being named "_1" to "_4".
	''' </summary>
	Private Sub AnzeigeAK()

		Dim e() As Boolean

		If L.SelectedNode.Level = 0 Then
			ReDim e(1)
		Else
			Select Case CInt(L.SelectedNode.Name.Substring(L.SelectedNode.Name.Length - 1))
				Case 1 : e = {True, True}
				Case 2 : e = {True, True}
				Case 3 : e = {True, True}
				Case 4 : e = {True, False}
			End Select
		End If

		GW_1.Enabled = e(0)
		GW_2.Enabled = e(0)
		GW_3.Enabled = e(0)
		L1T.Enabled = e(0)
		L1.Enabled = e(0)
		mM.Enabled = e(0)
		mG.Enabled = e(0)
		mnuTsOK0.Enabled = e(0)
		mnuTsOK1.Enabled = e(0)
		mnuTsOk2.Enabled = e(0)
		vZ.Enabled = e(1)

	End Sub

	''' <summary>
	''' Fills L1 and L2 for the standard in KeyBrowserAk. It picks the table text a, the prefix b
	''' ("R" for DIN431A/B, "M" otherwise), the column titles and the picture. It then keeps only
	''' the rows whose size appears in the thread list of the current group. Columns 1 to 3 come
	''' from the thread list, then the table fields, a computed value and the flank angle. Finally
	''' it restores the row stored for this standard and group.
	''' </summary>
	Private Sub ListeEinlesen()

		Dim ViSplit As Array = CStr(Reg.Lesen(Key, "KeyBrowserAk")).Split("_")

		Dim Sw As Double, a As String = "", b As String = "", nOrt As Short
		Dim GewListe As Definitionen.LiGe
		Dim add0 As Array, add1 As Array
		Dim p1 As String
		Dim i, i2, i3 As Short

		' Each table is rows separated by "♪" and fields separated by "|". The first field is the
		' size as it appears in the thread list (compared after Trim), and the rest fill the
		' columns from 4 onward in title order. The table fields plus the two computed columns
		' must add up exactly to the titles passed to TabKopf.
		Select Case ViSplit(0).ToString
			Case "DIN431A" 'Gewinde m. Teil.
				b = "R"
				' Nine columns: 0 designation; 1 d, 2 d1, 3 P from the thread list; 4 d2, 5 m, 6
				' Sw from the table; 7 e computed; 8 Fw from the thread list. Row "1/2| 30| 8| 32"
				' becomes "R 1/2" with d2 30, m 8, Sw 32 and e = 32 * 1.1544 = 36.9408.
				TabKopf(Sp.Mu(1), "d", "d1", "P", "d2", "m", "Sw", "e", "Fw", "", "", "", "", "")
				a =
						"  1/8| 18| 6| 19♪" &
						"  1/4| 20| 6| 22♪" &
						"  3/8| 25| 7| 27♪" &
						"  1/2| 30| 8| 32♪" &
						"  5/8| 30| 8| 32♪" &
						"  3/4| 33| 9| 36♪" &
						"  7/8| 38| 9| 41♪" &
						"1    | 43|10| 46♪" &
						"1 1/8| 47|10| 50♪" &
						"1 1/4| 52|11| 55♪" &
						"1 3/8| 52|11| 55♪" &
						"1 1/2| 56|12| 60♪" &
						"1 3/4| 65|13| 70♪" &
						"2    | 70|13| 75♪" &
						"2 1/4| 80|16| 85♪" &
						"2 1/2| 90|16| 95♪" &
						"3    |100|19|105♪" &
						"4    |128|22|135♪" &
						"5    |158|22|165♪" &
						"6    |182|25|190"
				Fu.BildAnzeigen("Muttern431A.wmf", InfoBild, True, False)

			Case "DIN431B" 'Gewinde m. Teil.
				b = "R"
				' The extra table field a shifts d2, m and Sw one column to the right. Erstellen
				' therefore reads them at 5, 6 and 7, and e at 8, for this standard.
				TabKopf(Sp.Mu(1), "d", "d1", "P", "a", "d2", "m", "Sw", "e", "Fw", "", "", "", "")

				a =
						"  1/8|  1| 18| 6| 19♪" &
						"  1/4|  1| 20| 6| 22♪" &
						"  3/8|  1| 25| 7| 27♪" &
						"  1/2|1,5| 30| 8| 32♪" &
						"  5/8|1,5| 30| 8| 32♪" &
						"  3/4|1,5| 33| 9| 36♪" &
						"  7/8|1,5| 38| 9| 41♪" &
						"1    |1,5| 43|10| 46♪" &
						"1 1/8|1,5| 47|10| 50♪" &
						"1 1/4|  2| 52|11| 55♪" &
						"1 3/8|  2| 52|11| 55♪" &
						"1 1/2|  2| 56|12| 60♪" &
						"1 3/4|  2| 65|13| 70♪" &
						"2    |  2| 70|13| 75♪" &
						"2 1/4|  2| 80|16| 85♪" &
						"2 1/2|  2| 90|16| 95♪" &
						"3    |  2|100|19|105♪" &
						"4    |  2|128|22|135♪" &
						"5    |  2|158|22|165♪" &
						"6    |  2|182|25|190"
				Fu.BildAnzeigen("Muttern431B.wmf", InfoBild, True, False)

			Case "DIN439A" 'Sechskantmuttern schmal
				b = "M"

				' The two table fields m and Sw land in columns 4 and 5, e in 6 and Fw in 7.
				' DIN439B, DIN934, DIN936 and DIN6915 use the same layout.
				TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
				a =
						"1,6    | 1,0| 3,2♪" &
						"1,8    | 1,1| 3,5♪" &
						"2      | 1,2| 4,0♪" &
						"2,5    | 1,6| 5,0♪" &
						"3      | 1,8| 5,5♪" &
						"3,5    | 2,0| 6,0♪" &
						"4      | 2,2| 7,0♪" &
						"5      | 2,7| 8,0♪" &
						"6      | 3,2|10,0♪" &
						"8      | 4,0|13,0♪" &
						"8x1    | 4,0|13,0♪" &
						"10     | 5,0|17,0♪" &
						"10x1   | 5,0|17,0♪" &
						"10x1,25| 5,0|17,0♪" &
						"12     | 6,0|19,0♪" &
						"12x1,25| 6,0|19,0♪" &
						"12x1,5 | 6,0|19,0♪" &
						"14     | 7,0|22,0♪" &
						"14x1,5 | 7,0|22,0♪" &
						"16     | 8,0|24,0♪" &
						"16x1,5 | 8,0|24,0♪" &
						"18     | 9,0|27,0♪" &
						"18x1,5 | 9,0|27,0♪" &
						"18x2   | 9,0|27,0♪" &
						"20     |10,0|30,0♪" &
						"20x1,5 |10,0|30,0♪" &
						"20x2   |10,0|30,0♪" &
						"22     |11,0|32,0♪" &
						"22x1,5 |11,0|32,0♪" &
						"22x2   |11,0|32,0♪" &
						"24     |12,0|36,0♪" &
						"24x1,5 |12,0|36,0♪" &
						"24x2   |12,0|36,0♪" &
						"27     |13,5|41,0♪" &
						"27x1,5 |13,5|41,0♪" &
						"27x2   |13,5|41,0♪" &
						"30     |15,0|46,0♪" &
						"30x1,5 |15,0|46,0♪" &
						"30x2   |15,0|46,0♪" &
						"36     |18,0|55,0♪" &
						"36x1,5 |18,0|55,0♪" &
						"36x2   |18,0|55,0♪" &
						"36x3   |18,0|55,0"
				Fu.BildAnzeigen("Muttern439A.wmf", InfoBild, True, False)

			Case "DIN439B" 'Sechkantmuttern
				b = "M"
				TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
				a =
						"1,6    | 1,0| 3,2♪" &
						"1,8    | 1,1| 3,5♪" &
						"2      | 1,2| 4,0♪" &
						"2,5    | 1,6| 5,0♪" &
						"3      | 1,8| 5,5♪" &
						"3,5    | 2,0| 6,0♪" &
						"4      | 2,2| 7,0♪" &
						"5      | 2,7| 8,0♪" &
						"6      | 3,2|10,0♪" &
						"8      | 4,0|13,0♪" &
						"8x1    | 4,0|13,0♪" &
						"10     | 5,0|17,0♪" &
						"10x1   | 5,0|17,0♪" &
						"10x1,25| 5,0|17,0♪" &
						"12     | 6,0|19,0♪" &
						"12x1,25| 6,0|19,0♪" &
						"12x1,5 | 6,0|19,0♪" &
						"14     | 7,0|22,0♪" &
						"14x1,5 | 7,0|22,0♪" &
						"16     | 8,0|24,0♪" &
						"16x1,5 | 8,0|24,0♪" &
						"18     | 9,0|27,0♪" &
						"18x1,5 | 9,0|27,0♪" &
						"18x2   | 9,0|27,0♪" &
						"20     |10,0|30,0♪" &
						"20x1,5 |10,0|30,0♪" &
						"20x2   |10,0|30,0♪" &
						"22     |11,0|32,0♪" &
						"22x1,5 |11,0|32,0♪" &
						"22x2   |11,0|32,0♪" &
						"24     |12,0|36,0♪" &
						"24x1,5 |12,0|36,0♪" &
						"24x2   |12,0|36,0♪" &
						"27     |13,5|41,0♪" &
						"27x1,5 |13,5|41,0♪" &
						"27x2   |13,5|41,0♪" &
						"30     |15,0|46,0♪" &
						"30x1,5 |15,0|46,0♪" &
						"30x2   |15,0|46,0♪" &
						"36     |18,0|55,0♪" &
						"36x1,5 |18,0|55,0♪" &
						"36x2   |18,0|55,0♪" &
						"36x3   |18,0|55,0♪" &
						"42     |21,0|65,0♪" &
						"42x1,5 |21,0|65,0♪" &
						"42x2   |21,0|65,0♪" &
						"42x3   |21,0|65,0♪" &
						"48     |24,0|75,0♪" &
						"48x1,5 |24,0|75,0♪" &
						"48x2   |24,0|75,0♪" &
						"48x3   |24,0|75,0"
				Fu.BildAnzeigen("Muttern439B.wmf", InfoBild, True, False)

			Case "DIN934" 'Sechskantmuttern
				b = "M"
				TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
				a =
						"1,6    | 1,3| 3,2♪" &
						"2      | 1,6| 4,0♪" &
						"2,5    | 2,0| 5,0♪" &
						"3      | 2,4| 5,5♪" &
						"4      | 3,2| 7,0♪" &
						"5      | 4,0| 8,0♪" &
						"6      | 5,0|10,0♪" &
						"8      | 6,5|13,0♪" &
						"8x1    | 6,5|13,0♪" &
						"10     | 8,0|17,0♪" &
						"10x1   | 8,0|17,0♪" &
						"10x1,25| 8,0|17,0♪" &
						"12     |10,0|19,0♪" &
						"12x1,25|10,0|19,0♪" &
						"12x1,5 |10,0|19,0♪" &
						"14     |11,0|22,0♪" &
						"14x1,5 |11,0|22,0♪" &
						"16     |13,0|24,0♪" &
						"16x1,5 |13,0|24,0♪" &
						"18     |15,0|27,0♪" &
						"18x1,5 |15,0|27,0♪" &
						"18x2   |15,0|27,0♪" &
						"20     |16,0|30,0♪" &
						"20x1,5 |16,0|30,0♪" &
						"20x2   |16,0|30,0♪" &
						"24     |19,0|36,0♪" &
						"24x1,5 |19,0|36,0♪" &
						"24x2   |19,0|36,0♪" &
						"27     |22,5|41,0♪" &
						"27x1,5 |22,5|41,0♪" &
						"27x2   |22,5|41,0♪" &
						"30     |24,0|46,0♪" &
						"30x1,5 |24,0|46,0♪" &
						"30x2   |24,0|46,0♪" &
						"36     |29,0|55,0♪" &
						"36x1,5 |29,0|55,0♪" &
						"36x3   |29,0|55,0♪" &
						"42     |34,0|65,0♪" &
						"42x1,5 |34,0|65,0♪" &
						"42x3   |34,0|65,0♪" &
						"56     |45,0|85,0♪" &
						"56x2   |45,0|85,0♪" &
						"56x4   |45,0|85,0♪" &
						"64     |51,0|95,0♪" &
						"64x2   |51,0|95,0♪" &
						"64x4   |51,0|95,0"
				Fu.BildAnzeigen("Muttern934.wmf", InfoBild, True, False)

			Case "DIN936" 'Sechskantmuttern
				b = "M"
				TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
				a =
						"8      | 5,0|13,0♪" &
						"8x1    | 5,0|13,0♪" &
						"10     | 6,0|17,0♪" &
						"10x1   | 6,0|17,0♪" &
						"10x1,25| 6,0|17,0♪" &
						"12     | 7,0|19,0♪" &
						"12x1,25| 7,0|19,0♪" &
						"12x1,5 | 7,0|19,0♪" &
						"14     | 8,0|22,0♪" &
						"14x1,5 | 8,0|22,0♪" &
						"16     | 8,0|24,0♪" &
						"16x1,5 | 8,0|24,0♪" &
						"18     | 9,0|27,0♪" &
						"18x1,5 | 9,0|27,0♪" &
						"18x2   | 9,0|27,0♪" &
						"20     | 9,0|30,0♪" &
						"20x1,5 | 9,0|30,0♪" &
						"20x2   | 9,0|30,0♪" &
						"22     |10,0|32,0♪" &
						"22x1,5 |10,0|32,0♪" &
						"22x2   |10,0|32,0♪" &
						"24     |10,0|36,0♪" &
						"24x1,5 |10,0|36,0♪" &
						"24x2   |10,0|36,0♪" &
						"27     |12,5|41,0♪" &
						"27x1,5 |12,5|41,0♪" &
						"27x2   |12,5|41,0♪" &
						"30     |12,0|46,0♪" &
						"30x1,5 |12,0|46,0♪" &
						"30x2   |12,0|46,0♪" &
						"36     |14,0|55,0♪" &
						"36x1,5 |14,0|55,0♪" &
						"36x2   |14,0|55,0♪" &
						"36x3   |14,0|55,0♪" &
						"42     |16,0|65,0♪" &
						"42x1,5 |16,0|65,0♪" &
						"42x2   |16,0|65,0♪" &
						"42x3   |16,0|65,0♪" &
						"48     |18,0|75,0♪" &
						"48x1,5 |18,0|75,0♪" &
						"48x2   |18,0|75,0♪" &
						"48x3   |18,0|75,0"
				Fu.BildAnzeigen("Muttern936.wmf", InfoBild, True, False)

			Case "DIN985"
				b = "M"
				' The four fields m1, h, Sw and m2 fill columns 4 to 7, so the computed e is
				' column 8, which is where Erstellen reads eM for DIN985.
				TabKopf(Sp.Mu(1), "d", "d1", "P", "m1", "h", "Sw", "m2", "e", "Fw", "", "", "", "")
				a =
						"3      | 2,7| 4,0| 5,5| 2,4♪" &
						"4      | 3,2| 5,0| 7,0| 2,9♪" &
						"5      | 3,5| 5,0| 8,0| 3,2♪" &
						"6      | 4,5| 6,0|10,0| 4,0♪" &
						"8      | 6,0| 8,0|13,0| 5,5♪" &
						"8x1    | 6,0| 8,0|13,0| 5,5♪" &
						"10     | 7,0|10,0|17,0| 6,5♪" &
						"10x1   | 7,0|10,0|17,0| 6,5♪" &
						"10x1,25| 7,0|10,0|17,0| 6,5♪" &
						"12     | 9,0|12,0|19,0| 8,0♪" &
						"12x1,25| 9,0|12,0|19,0| 8,0♪" &
						"12x1,5 | 9,0|12,0|19,0| 8,0♪" &
						"14     |10,0|14,0|22,0| 9,0♪" &
						"14x1,5 |10,0|14,0|22,0| 9,0♪" &
						"16     |11,0|16,0|24,0|10,5♪" &
						"16x1,5 |11,0|16,0|24,0|10,5♪" &
						"18     |14,0|18,5|27,0|13,0♪" &
						"18x1,5 |14,0|18,5|27,0|13,0♪" &
						"18x2   |14,0|18,5|27,0|13,0♪" &
						"20     |15,0|20,0|30,0|14,0♪" &
						"20x1,5 |15,0|20,0|30,0|14,0♪" &
						"20x2   |15,0|20,0|30,0|14,0♪" &
						"22     |16,0|22,0|32,0|15,0♪" &
						"22x1,5 |16,0|22,0|32,0|15,0♪" &
						"22x2   |16,0|22,0|32,0|15,0♪" &
						"24     |16,0|24,0|36,0|15,0♪" &
						"24x1,5 |16,0|24,0|36,0|15,0♪" &
						"24x2   |16,0|24,0|36,0|15,0♪" &
						"27     |19,0|27,0|41,0|17,0♪" &
						"27x2   |19,0|27,0|41,0|17,0♪" &
						"30     |23,0|30,0|46,0|19,0♪" &
						"30x2   |23,0|30,0|46,0|19,0♪" &
						"36     |28,0|36,0|55,0|25,0♪" &
						"36x3   |28,0|36,0|55,0|25,0♪" &
						"42     |33,0|42,0|65,0|29,0♪" &
						"42x3   |33,0|42,0|65,0|29,0♪" &
						"48     |38,0|48,0|75,0|36,0♪" &
						"48x3   |38,0|48,0|75,0|36,0"
				Fu.BildAnzeigen("Muttern985.wmf", InfoBild, True, False)

			Case "DIN1587" 'kronenmuttern
				b = "M"
				' The widest layout: the eight fields d2, m, h, Sw, t, w, x and f fill columns 4
				' to 11, e is 12 and Fw 13, using all fourteen TabKopf parameters. Sizes up to 10
				' carry x and leave f at 0, while from 12 up x is 0 and f is set. Erstellen's
				' choice between t - f and t - x follows this split.
				TabKopf(Sp.Mu(1), "d", "d1", "P", "d2", "m", "h", "Sw", "t", "w", "x", "f", "e", "Fw")

				a =
						"4      | 6,5| 3,2|8,0 | 7,0| 5,5|2,0|1,75| 0,0♪" &
						"5      | 7,5| 4,0|10,0| 8,0| 7,5|2,0|2,00| 0,0♪" &
						"6      | 9,5| 5,0|12,0|10,0| 8,0|2,0|2,50| 0,0♪" &
						"8      |12,5| 6,5|15,0|13,0|11,0|2,0|3,20| 0,0♪" &
						"8x1    |12,5| 6,5|15,0|13,0|11,0|2,0|3,20| 0,0♪" &
						"10     |16,0| 8,0|18,0|17,0|13,0|2,0|3,80| 0,0♪" &
						"10x1   |16,0| 8,0|18,0|17,0|13,0|2,0|3,80| 0,0♪" &
						"10x1,25|16,0| 8,0|18,0|17,0|13,0|2,0|3,80| 0,0♪" &
						"12     |18,0|10,0|22,0|19,0|16,0|3,0|0,00| 7,0♪" &
						"12x1,25|18,0|10,0|22,0|19,0|16,0|3,0|0,00| 7,0♪" &
						"12x1,5 |18,0|10,0|22,0|19,0|16,0|3,0|0,00| 7,0♪" &
						"14     |21,0|11,0|25,0|22,0|18,0|3,0|0,00| 8,0♪" &
						"14x1,5 |21,0|11,0|25,0|22,0|18,0|3,0|0,00| 8,0♪" &
						"16     |23,0|13,0|28,0|24,0|21,5|3,0|0,00| 8,0♪" &
						"16x1,5 |23,0|13,0|28,0|24,0|21,5|3,0|0,00| 8,0♪" &
						"18     |26,0|15,0|32,5|27,0|25,0|3,0|0,00|10,0♪" &
						"18x1,5 |26,0|15,0|32,5|27,0|25,0|3,0|0,00|10,0♪" &
						"18x2   |26,0|15,0|32,5|27,0|25,0|3,0|0,00|10,0♪" &
						"20     |28,0|16,0|34,0|30,0|26,0|3,0|0,00|10,0♪" &
						"20x1,5 |28,0|16,0|34,0|30,0|26,0|3,0|0,00|10,0♪" &
						"20x2   |28,0|16,0|34,0|30,0|26,0|3,0|0,00|10,0♪" &
						"22     |31,0|18,0|39,0|32,0|29,0|3,0|0,00|10,0♪" &
						"22x1,5 |31,0|18,0|39,0|32,0|29,0|3,0|0,00|10,0♪" &
						"22x2   |31,0|18,0|39,0|32,0|29,0|3,0|0,00|10,0♪" &
						"24     |34,0|19,0|42,0|36,0|31,0|3,0|0,00|12,0♪" &
						"24x2   |34,0|19,0|42,0|36,0|31,0|3,0|0,00|12,0"
				Fu.BildAnzeigen("Muttern1587.wmf", InfoBild, True, False)


			Case "DIN6915" 'Sechskantmuttern
				b = "M"
				TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
				a =
						"12|10,0|22♪" &
						"16|13,0|27♪" &
						"20|16,0|32♪" &
						"22|18,0|36♪" &
						"24|19,0|41♪" &
						"27|22,5|46♪" &
						"30|24,0|50"
				Fu.BildAnzeigen("Muttern6915.wmf", InfoBild, True, False)

			Case Else
				' Reached when KeyBrowserAk names a standard not listed here. TabKopf isn't
				' called, so L2 keeps its previous columns, and a stays empty.
				MsgBox("nix gewählt")
		End Select

		GewListe = Listen.GewindeListen(CShort(Reg.Lesen(Key, "GW")))

		' L1 and L2 are filled in step, so an index in one addresses the same size in the other;
		' both selection handlers rely on this.
		L1.Items.Clear()
		L2.Rows.Clear()
		add0 = a.Split(CChar("♪"))

		For nOrt = 0 To add0.Length - 1
			add1 = add0(nOrt).Split("|")
			For i = 0 To GewListe.Anzahl - 1
				p1 = add1(0).ToString.Trim
				' Sizes missing from the thread list of the current group produce no row, and the
				' first match ends the inner search, so a size adds at most one row.
				If p1 = GewListe.LG(i).nd Then
					L1.Items.Add(b & " " & p1)
					i3 = L2.Rows.Add()
					L2.Rows(i3).Cells(0).Value = b & " " & p1
					L2.Rows(i3).Cells(1).Value = GewListe.LG(i).MutterAußen
					L2.Rows(i3).Cells(2).Value = GewListe.LG(i).MutterKern
					L2.Rows(i3).Cells(3).Value = GewListe.LG(i).P
					For i2 = 1 To add1.Length - 1
						L2.Rows(i3).Cells(i2 + 3).Value = add1(i2)
						' Only the column named Sw (compared case-insensitively) feeds the
						' computed value. Text such as "17,0" is converted implicitly under Option
						' Strict Off, so reading the comma as a decimal point depends on the
						' current culture. For DIN934 M10: 17 * 1.1544 = 19.6248.
						If L2.Columns(i2 + 3).Name.ToUpper = "Sw".ToUpper Then Sw = add1(i2) * 1.1544
					Next
					' After the loop, i2 equals add1.Length, so the computed value lands right
					' after the last table field and the flank angle in the column after it. For a
					' three-field row (size, m, Sw), these are columns 6 and 7.
					L2.Rows(i3).Cells(i2 + 3).Value = Sw
					L2.Rows(i3).Cells(i2 + 4).Value = GewListe.LG(i).Flankenwinkel
					Exit For
				End If
			Next
		Next
		' Restores the row chosen last for this standard and group, defaulting to 0. Any failure,
		' such as a stored index beyond a shorter list, is swallowed and leaves the selection as
		' the fill left it.
		Try
			Dim s2 As String
			s2 = ViSplit(0).ToString & "_G" & Reg.Lesen(Key, "GW")
			Reg.Vorgabe(Key, s2, 0)
			i = Reg.Lesen(Key, s2)
			L1.Text = L1.Items.Item(i).ToString
			L2.Rows(i).Selected = True
			L2.FirstDisplayedScrollingRowIndex = i
		Catch ex As Exception

		End Try

	End Sub
	''' <summary>
	''' Replaces all columns of L2 with the non-empty titles in order, each used as both name and
	''' header; later code looks up the names "Fw" and "Sw". Blank titles may only come at the end,
	''' because each column is made unsortable by its fixed position, and a blank in the middle
	''' would misalign dg(n). aktuall is saved, cleared and restored around the change.
	''' </summary>
	Private Sub TabKopf(W1 As String, W2 As String, W3 As String, W4 As String, W5 As String, W6 As String, W7 As String, W8 As String, W9 As String, W10 As String, W11 As String, W12 As String, W13 As String, W14 As String)

		Dim merk_aktuall As Boolean = aktuall
		Dim dg As DataGridViewColumnCollection

		aktuall = False
		dg = L2.Columns
		dg.Clear()

		If W1 <> "" Then dg.Add(W1, W1) : dg(0).SortMode = DataGridViewColumnSortMode.NotSortable
		If W2 <> "" Then dg.Add(W2, W2) : dg(1).SortMode = DataGridViewColumnSortMode.NotSortable
		If W3 <> "" Then dg.Add(W3, W3) : dg(2).SortMode = DataGridViewColumnSortMode.NotSortable
		If W4 <> "" Then dg.Add(W4, W4) : dg(3).SortMode = DataGridViewColumnSortMode.NotSortable
		If W5 <> "" Then dg.Add(W5, W5) : dg(4).SortMode = DataGridViewColumnSortMode.NotSortable
		If W6 <> "" Then dg.Add(W6, W6) : dg(5).SortMode = DataGridViewColumnSortMode.NotSortable
		If W7 <> "" Then dg.Add(W7, W7) : dg(6).SortMode = DataGridViewColumnSortMode.NotSortable
		If W8 <> "" Then dg.Add(W8, W8) : dg(7).SortMode = DataGridViewColumnSortMode.NotSortable
		If W9 <> "" Then dg.Add(W9, W9) : dg(8).SortMode = DataGridViewColumnSortMode.NotSortable
		If W10 <> "" Then dg.Add(W10, W10) : dg(9).SortMode = DataGridViewColumnSortMode.NotSortable
		If W11 <> "" Then dg.Add(W11, W11) : dg(10).SortMode = DataGridViewColumnSortMode.NotSortable
		If W12 <> "" Then dg.Add(W12, W12) : dg(11).SortMode = DataGridViewColumnSortMode.NotSortable
		If W13 <> "" Then dg.Add(W13, W13) : dg(12).SortMode = DataGridViewColumnSortMode.NotSortable
		If W14 <> "" Then dg.Add(W14, W14) : dg(13).SortMode = DataGridViewColumnSortMode.NotSortable

		dg = Nothing
		aktuall = merk_aktuall

	End Sub

	''' <summary>
	''' Builds the closed outline of a thread profile and revolves it into a solid, which Erstellen
	''' subtracts from the nut body. The columns of aX are x (Pnt10 = 0), y (nCount = 1) and z
	''' (Pnt20 = 2). The outline starts at the top (z = aPz + m, x = aPx + d1/2) and zigzags
	''' downward between that radius and one s further out.
	''' </summary>
	Private Function GewindeZeichnen(aPx As Double, aPy As Double, aPz As Double, d As Double, d1 As Double, Ps As Double, m As Double, w As Double) As Object

		Dim nCount, nZone, n1, i, Kantenanzahl As Short
		Dim vorauf As Boolean
		Dim P As Double, s As Double, Gewinde As Double
		Dim aX(,) As Double, aP() As Double
		Dim Pnt10, Pnt20, UrsRgn

		' s is half the difference of the diameters, P the axial run of one flank at angle w, and
		' Gewinde the flat left at crest or root, so 2P + 2 * Gewinde equals the pitch Ps. With d
		' = 10, d1 = 8, w = 60 and Ps = 1.5: s = 1, P = tan 30° ≈ 0.5774, and Gewinde = (1.5 -
		' 1.1547) / 2 ≈ 0.1727.
		s = (d - d1) / 2
		P = System.Math.Tan(Math.PI / 180 * w / 2) * s

		Gewinde = (Ps - P - P) / 2
		' The number of zigzag points, always even. m = 8 and Ps = 1.25 give Int(12.8) = 12, times
		' 2 = 24. The array adds the start row and five closing rows, rows 0 to Kantenanzahl + 5.
		Kantenanzahl = Int(m / Ps * 2) * 2
		' n1 equals the row i + 3 that is set after the loop, which is the last point of the
		' closed outline. Row i + 4 stays out of the region and is used only by the revolve call.
		n1 = Kantenanzahl + 4
		nZone = 5
		ReDim aX(0 To Kantenanzahl + nZone, 0 To 3)
		ReDim aP(2)
		aP(0) = aPx : aP(1) = aPy : aP(2) = aPz

		Pnt10 = 0 : Pnt20 = 2
		nCount = 1

		aX(0, 0) = aPx + d1 / 2
		aX(0, 1) = aPy
		aX(0, 2) = aPz + m

		vorauf = True
		' Fills point pairs, alternating between the outer radius (start point + s) and the start
		' radius, beginning outer. In each pair the first point is one flank run P below the
		' previous point and the second a flat Gewinde below that, so two pairs descend exactly
		' Ps. With 24 points and Ps = 1.25, the 12 pairs descend 12 * 0.625 = 7.5 of m = 8.
		For i = 1 To Kantenanzahl Step 2
			If vorauf Then
				aX(i, Pnt10) = aX(0, Pnt10) + s
				aX(i + 1, Pnt10) = aX(0, Pnt10) + s
				vorauf = False
			Else
				aX(i, Pnt10) = aX(0, Pnt10)
				aX(i + 1, Pnt10) = aX(0, Pnt10)
				vorauf = True
			End If
			aX(i, Pnt20) = aX(i - 1, Pnt20) - P
			aX(i, nCount) = aX(i - 1, nCount)
			aX(i + 1, Pnt20) = aX(i, Pnt20) - Gewinde
			aX(i + 1, nCount) = aX(i, nCount)
		Next
		' After the For loop, i is Kantenanzahl + 1. The closing rows drop to the start radius at
		' z - m, move in by d1/2 to x = aPx, rise along that line to the top, and return to the
		' start point.
		aX(i, Pnt10) = aX(0, Pnt10)
		aX(i, Pnt20) = aX(0, Pnt20) - m
		aX(i, nCount) = aX(i - 1, nCount)
		aX(i + 1, Pnt10) = aX(i, Pnt10) - d1 / 2
		aX(i + 1, Pnt20) = aX(0, Pnt20) - m
		aX(i + 1, nCount) = aX(i, nCount)

		aX(i + 2, Pnt10) = aX(i + 1, Pnt10)
		aX(i + 2, Pnt20) = aX(i + 1, Pnt20) + m
		aX(i + 2, nCount) = aX(i + 1, nCount)
		aX(i + 3, Pnt10) = aX(0, Pnt10)
		aX(i + 3, Pnt20) = aX(0, Pnt20)
		aX(i + 3, nCount) = aX(i + 2, nCount)

		aX(i + 4, Pnt10) = 0
		aX(i + 4, Pnt20) = aX(i + 2, Pnt20)
		aX(i + 4, nCount) = 0
		UrsRgn = CAD.AddRegion(aX, 0, n1)

		GewindeZeichnen = CAD.AddRevolvedSolid(UrsRgn, aX, i + 2, i + 4)

	End Function
	''' <summary>
	''' Draws the selected size in the selected view and turns the new entities into a block. Views
	''' 1 and 2 are lines and polylines in the x/y plane, view 3 is circles and a hexagon, and view
	''' 4 is solids. The view digit also chooses between the 3D and 2D Block calls at the end. After
	''' CAD.ZurückAnfang, each normal path ends by restoring with ZurückEnde, AltParameterSetzen,
	''' BksSetzen and Fenster.EinAus(Me, True, True).
	''' </summary>
	Private Sub Erstellen(WieErstellen As Short)

		Dim nBksR, nBksU As Integer
		Dim L1q, d2q, fz1q, Fw As Double
		Dim Bez, s5, s4_, KeyBrowserAkAuf, nld As String
		Dim ViSplit As Array
		Dim d2, mH, sw, eM, aR, m1, hK, m2, tK, wK, xK, fK As Double
		Dim Drehung, MlÜs, aW, Ins, Br, swH, fz2q, tx, s8, hS, zH As Double
		Dim Rx As Object
		Dim aP(2) As Double
		Dim Pt3D(,) As Double
		Dim RotB As Array
		Dim Tmp0AKtmp0, Tmp0AKtmp1, Tmp0AKtmp2 As Object

		If L.SelectedNode.Level <= 0 Then Exit Sub
		If L.SelectedNode.Tag IsNot Nothing Then Exit Sub
		' These checks come before CAD.ZurückAnfang and the saving of settings, so leaving here
		' needs no restore.
		If CAD.Start(True, True, Nothing) = False Then Exit Sub

#Region "Auslesen und vorbereiten"

		CAD.ZurückAnfang()
		Fenster.EinAus(Me, False, True)
		CAD.BksSichernWsetzen() : CAD.AltParameterSichern()

		' Columns 0 to 3 mean the same for every standard (designation, then the three thread-list
		' values). Fw is looked up by name because its position depends on the standard.
		With L2.SelectedRows(0).Cells
			L1q = .Item(1).Value
			d2q = .Item(2).Value
			fz1q = .Item(3).Value
			Bez = .Item(0).Value
			Fw = .Item("Fw").Value
			s5 = CStr(Reg.Lesen(Key, "KeyBrowserAk"))
			ViSplit = s5.Split("_")
			' Block name from the standard. "DIN934" gives "934", padded to "000934", so
			' "ASK|000934". A trailing A or B pads to seven characters, so "DIN431A" gives
			' "ASK|000431A". The group then appends -M, -F or -Z, giving "ASK|000934-M" in group
			' 1.
			s4_ = ViSplit(0).ToString.Replace("DIN", "")

			Select Case s4_.Substring(s4_.Length - 1)
				Case "A", "B"
					s4_ = "ASK|" & s4_.PadLeft(7, "0"c)
				Case Else
					s4_ = "ASK|" & s4_.PadLeft(6, "0"c)
			End Select

			Select Case CInt(Reg.Lesen(Key, "GW"))
				Case 1
					s4_ = s4_ & "-M"
				Case 2
					s4_ = s4_ & "-F"
				Case 3
					s4_ = s4_ & "-Z"
			End Select

			' The designation without spaces ("M 10" becomes "M10"); it is passed to Block
			' together with the block name.
			KeyBrowserAkAuf = Bez.Replace(" ", "")

			' Reads the standard-specific values by position, matching the column layouts set up
			' in ListeEinlesen; changing a table or a TabKopf call needs the same change here.
			' Values not read for a standard stay 0, for example m1 outside DIN985.
			Select Case ViSplit(0).ToString
				Case "DIN431A"
					d2 = .Item(4).Value 'd2
					mH = .Item(5).Value 'm
					sw = .Item(6).Value 'Sw
					eM = .Item(7).Value 'e

				Case "DIN431B"
					aR = .Item(4).Value 'a
					d2 = .Item(5).Value 'd2
					mH = .Item(6).Value 'm
					sw = .Item(7).Value 'Sw
					eM = .Item(8).Value 'e

				Case "DIN439A", "DIN439B", "DIN934", "DIN936", "DIN6915"
					mH = .Item(4).Value 'm
					sw = .Item(5).Value 'Sw
					eM = .Item(6).Value 'e

				Case "DIN985"
					m1 = .Item(4).Value 'm1
					hK = .Item(5).Value 'h
					sw = .Item(6).Value 'Sw
					m2 = .Item(7).Value 'm2
					eM = .Item(8).Value 'e

				Case "DIN1587"
					d2 = .Item(4).Value 'd2
					mH = .Item(5).Value 'm
					hK = .Item(6).Value 'h
					sw = .Item(7).Value 'Sw
					tK = .Item(8).Value 't
					wK = .Item(9).Value 'w
					xK = .Item(10).Value 'x
					fK = .Item(11).Value 'f
					eM = .Item(12).Value 'e

			End Select
		End With

		' The distance by which the line drawn for mM reaches past the part at each end.
		MlÜs = Reg.Lesen("O_EI", "MlÜs")

#End Region
#Region "Bemaßung berechnen"

		' Entity index before drawing. Together with nBksU, read after drawing, it gives Block the
		' range of entities this call added.
		nBksR = CAD.LetztesElementIndex()

		' Sizes derived from sw. For sw = 17 and eM = 19.6248: aW = 0.8415, Ins = 9.8124, Br =
		' 4.9079, swH = 8.5. aP is never assigned, so every point below is built around the
		' origin.
		aW = sw * 0.0495
		Ins = eM / 2
		Br = sw * 0.5774 / 2
		swH = sw / 2

		' Rows 0 to 37, each with x, y, z and a fourth value that some CAD calls read for that
		' point. Each case uses its own subset of rows.
		ReDim Pt3D(37, 3)

		' Standard plus view digit, such as "DIN934_3", selects the drawing case.
		nld = ViSplit(0).ToString & "_" & ViSplit(1).ToString

		Select Case nld

			Case "DIN431A_1", "DIN431B_1"

				Drehung = 90
				fz2q = (eM - d2) / 2 * Math.Tan(15 * Math.PI / 180)
				aW = fz2q - fz2q * 0.3
				tx = d2 / 2

				' Points 0 to 7 are the vertical lines at ±L1q/2 and ±d2q/2 over the height mH,
				' drawn only when mG is checked. Points 8 and 9 are the line for mM, reaching MlÜs
				' past the bottom and top. The same pattern opens the other cases of views 1 and
				' 2.
				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = Pt3D(0, 1) + mH : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = Pt3D(0, 1) : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = Pt3D(2, 1) + mH : Pt3D(3, 2) = 0
				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = Pt3D(4, 1) + mH : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) + d2q / 2 : Pt3D(6, 1) = aP(1) : Pt3D(6, 2) = 0
				Pt3D(7, 0) = Pt3D(6, 0) : Pt3D(7, 1) = Pt3D(6, 1) + mH : Pt3D(7, 2) = 0
				Pt3D(8, 0) = aP(0) : Pt3D(8, 1) = aP(1) - MlÜs : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) + mH + MlÜs : Pt3D(9, 2) = 0
				Pt3D(11, 0) = aP(0) - Ins : Pt3D(11, 1) = aP(1) - fz2q + mH : Pt3D(11, 2) = 0
				Pt3D(12, 0) = Pt3D(11, 0) : Pt3D(12, 1) = aP(1) : Pt3D(12, 2) = 0
				Pt3D(14, 0) = aP(0) + Ins : Pt3D(14, 1) = Pt3D(11, 1) : Pt3D(14, 2) = 0
				Pt3D(13, 0) = Pt3D(14, 0) : Pt3D(13, 1) = Pt3D(12, 1) : Pt3D(13, 2) = 0
				Pt3D(15, 0) = aP(0) + Br : Pt3D(15, 1) = Pt3D(11, 1) : Pt3D(15, 2) = 0
				Pt3D(16, 0) = aP(0) - Br : Pt3D(16, 1) = Pt3D(11, 1) : Pt3D(16, 2) = 0
				Pt3D(17, 0) = Pt3D(11, 0) : Pt3D(17, 1) = Pt3D(11, 1) : Pt3D(17, 2) = 0

				' The fourth values of 15 and 16 come from CAD.AbstandInAusbuchtung with aW over
				' neighbouring point pairs. Point 17 reuses 15's value, so polyline 11 to 17
				' matches at both sides.
				Pt3D(15, 3) = CAD.AbstandInAusbuchtung(Pt3D, 14, 15, aW)
				Pt3D(17, 3) = Pt3D(15, 3)
				Pt3D(16, 3) = CAD.AbstandInAusbuchtung(Pt3D, 15, 16, aW)

				Pt3D(18, 0) = aP(0) - tx : Pt3D(18, 1) = aP(1) + mH : Pt3D(20, 2) = 0
				Pt3D(19, 0) = aP(0) : Pt3D(19, 1) = Pt3D(18, 1) : Pt3D(19, 2) = 0
				Pt3D(20, 0) = aP(0) + tx : Pt3D(20, 1) = Pt3D(19, 1) : Pt3D(20, 2) = 0
				Pt3D(21, 0) = Pt3D(16, 0) : Pt3D(21, 1) = Pt3D(12, 1) : Pt3D(21, 2) = 0
				Pt3D(22, 0) = Pt3D(15, 0) : Pt3D(22, 1) = Pt3D(12, 1) : Pt3D(22, 2) = 0

				' vZ puts the outline on layer 3 instead of 1. In the cases below, the mG lines
				' generally go to layer 3 and the mM line to layer 5.
				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 16, 21, 0, 0)
				CAD.AddLine(Pt3D, 15, 22, 0, 0)
				CAD.AddLwPolyline(Pt3D, 11, 17, True)
				CAD.AddLine(Pt3D, 18, 20, 0, 0)
				CAD.AddLine(Pt3D, 11, 18, 0, 0)
				CAD.AddLine(Pt3D, 20, 14, 0, 0)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLine(Pt3D, 0, 1, 0, 0)
					CAD.AddLine(Pt3D, 2, 3, 0, 0)
					CAD.AddLine(Pt3D, 4, 5, 0, 0)
					CAD.AddLine(Pt3D, 6, 7, 0, 0)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 9, 8, 0, 0)
				End If

			' No chamfer for this standard: the outline is the rectangle 10 to 13, eM wide and mH
			' high, with the two inner edges at ±Br.
			Case "DIN439A_1"

				Drehung = 90

				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = Pt3D(0, 1) + mH : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = Pt3D(0, 1) : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = Pt3D(2, 1) + mH : Pt3D(3, 2) = 0
				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = Pt3D(4, 1) + mH : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) + d2q / 2 : Pt3D(6, 1) = aP(1) : Pt3D(6, 2) = 0
				Pt3D(7, 0) = Pt3D(6, 0) : Pt3D(7, 1) = Pt3D(6, 1) + mH : Pt3D(7, 2) = 0
				Pt3D(8, 0) = aP(0) : Pt3D(8, 1) = aP(1) - MlÜs : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) + mH + MlÜs : Pt3D(9, 2) = 0
				Pt3D(10, 0) = aP(0) - Ins : Pt3D(10, 1) = aP(1) : Pt3D(10, 2) = 0
				Pt3D(11, 0) = aP(0) + Ins : Pt3D(11, 1) = Pt3D(0, 1) : Pt3D(11, 2) = 0
				Pt3D(12, 0) = Pt3D(11, 0) : Pt3D(12, 1) = Pt3D(11, 1) + mH : Pt3D(12, 2) = 0
				Pt3D(13, 0) = Pt3D(10, 0) : Pt3D(13, 1) = Pt3D(10, 1) + mH : Pt3D(13, 2) = 0
				Pt3D(14, 0) = aP(0) - Br : Pt3D(14, 1) = aP(1) : Pt3D(14, 2) = 0
				Pt3D(15, 0) = Pt3D(14, 0) : Pt3D(15, 1) = Pt3D(14, 1) + mH : Pt3D(15, 2) = 0
				Pt3D(16, 0) = aP(0) + Br : Pt3D(16, 1) = Pt3D(0, 1) : Pt3D(16, 2) = 0
				Pt3D(17, 0) = Pt3D(16, 0) : Pt3D(17, 1) = Pt3D(16, 1) + mH : Pt3D(17, 2) = 0

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 14, 15, 0, 0)
				CAD.AddLine(Pt3D, 16, 17, 0, 0)
				CAD.AddLwPolyline(Pt3D, 10, 13, True)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLine(Pt3D, 0, 1, 0, 0)
					CAD.AddLine(Pt3D, 2, 3, 0, 0)
					CAD.AddLine(Pt3D, 4, 5, 0, 0)
					CAD.AddLine(Pt3D, 6, 7, 0, 0)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 8, 9, 0, 0)
				End If

			' Chamfered outline: polyline 11 to 19 runs at ±Ins, set in by aW at top and bottom,
			' with edge points at ±Br. 13's negated value is shared by 15, 17 and 19, and 14's by
			' 18, to keep the shape symmetric. tx = (eM - 2Br)/4 + Br lies halfway between Br and
			' Ins: with Br = 4.9079 and eM = 19.6248, tx ≈ 7.360.
			Case "DIN439B_1", "DIN934_1", "DIN936_1", "DIN6915_1"

				Drehung = 90
				tx = (eM - Br * 2) / 4 + Br

				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = Pt3D(0, 1) + mH : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = Pt3D(0, 1) : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = Pt3D(2, 1) + mH : Pt3D(3, 2) = 0
				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = Pt3D(4, 1) + mH : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) + d2q / 2 : Pt3D(6, 1) = aP(1) : Pt3D(6, 2) = 0
				Pt3D(7, 0) = Pt3D(6, 0) : Pt3D(7, 1) = Pt3D(6, 1) + mH : Pt3D(7, 2) = 0
				Pt3D(8, 0) = aP(0) : Pt3D(8, 1) = aP(1) - MlÜs : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) + mH + MlÜs : Pt3D(9, 2) = 0
				Pt3D(11, 0) = aP(0) - Ins : Pt3D(11, 1) = aP(1) + aW : Pt3D(11, 2) = 0
				Pt3D(12, 0) = Pt3D(11, 0) : Pt3D(12, 1) = aP(1) + mH - aW : Pt3D(12, 2) = 0
				Pt3D(13, 0) = aP(0) - Br : Pt3D(13, 1) = Pt3D(12, 1) : Pt3D(13, 2) = 0
				Pt3D(14, 0) = aP(0) + Br : Pt3D(14, 1) = Pt3D(12, 1) : Pt3D(14, 2) = 0
				Pt3D(15, 0) = aP(0) + Ins : Pt3D(15, 1) = Pt3D(12, 1) : Pt3D(15, 2) = 0
				Pt3D(16, 0) = Pt3D(15, 0) : Pt3D(16, 1) = Pt3D(11, 1) : Pt3D(16, 2) = 0
				Pt3D(17, 0) = Pt3D(14, 0) : Pt3D(17, 1) = Pt3D(16, 1) : Pt3D(17, 2) = 0
				Pt3D(18, 0) = Pt3D(13, 0) : Pt3D(18, 1) = Pt3D(17, 1) : Pt3D(18, 2) = 0
				Pt3D(19, 0) = Pt3D(11, 0) : Pt3D(19, 1) = Pt3D(11, 1) : Pt3D(19, 2) = 0

				Pt3D(13, 3) = -CAD.AbstandInAusbuchtung(Pt3D, 12, 13, aW)
				Pt3D(15, 3) = Pt3D(13, 3)
				Pt3D(17, 3) = Pt3D(13, 3)
				Pt3D(19, 3) = Pt3D(13, 3)
				Pt3D(14, 3) = -CAD.AbstandInAusbuchtung(Pt3D, 13, 14, aW)
				Pt3D(18, 3) = Pt3D(14, 3)

				Pt3D(20, 0) = aP(0) - tx : Pt3D(20, 1) = aP(1) : Pt3D(20, 2) = 0
				Pt3D(21, 0) = aP(0) : Pt3D(21, 1) = aP(1) : Pt3D(21, 2) = 0
				Pt3D(22, 0) = aP(0) + tx : Pt3D(22, 1) = aP(1) : Pt3D(22, 2) = 0
				Pt3D(23, 0) = aP(0) - tx : Pt3D(23, 1) = aP(1) + mH : Pt3D(23, 2) = 0
				Pt3D(24, 0) = aP(0) : Pt3D(24, 1) = Pt3D(23, 1) : Pt3D(24, 2) = 0
				Pt3D(25, 0) = aP(0) + tx : Pt3D(25, 1) = Pt3D(23, 1) : Pt3D(25, 2) = 0

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 13, 18, 0, 0)
				CAD.AddLine(Pt3D, 14, 17, 0, 0)
				CAD.AddLwPolyline(Pt3D, 11, 19, True)
				CAD.AddLine(Pt3D, 20, 22, 0, 0)
				CAD.AddLine(Pt3D, 23, 25, 0, 0)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLine(Pt3D, 0, 1, 0, 0)
					CAD.AddLine(Pt3D, 2, 3, 0, 0)
					CAD.AddLine(Pt3D, 4, 5, 0, 0)
					CAD.AddLine(Pt3D, 6, 7, 0, 0)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 9, 8, 0, 0)
				End If

			' Same chamfered body as the previous case but of height m1, with the part up to hK
			' drawn as polyline 26 to 33. The lines at ±d2q/2 stop at m2, 36 to 37 marks that
			' level across the outer lines, and the mM line runs to hK + MlÜs.
			Case "DIN985_1"

				Drehung = 90
				tx = (eM - Br * 2) / 4 + Br

				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) + hK : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = aP(1) : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = aP(1) + hK : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = aP(1) : Pt3D(3, 2) = 0
				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) + m2 : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = aP(1) : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) + d2q / 2 : Pt3D(6, 1) = aP(1) + m2 : Pt3D(6, 2) = 0
				Pt3D(7, 0) = Pt3D(6, 0) : Pt3D(7, 1) = aP(1) : Pt3D(7, 2) = 0
				Pt3D(36, 0) = Pt3D(0, 0) : Pt3D(36, 1) = Pt3D(4, 1) : Pt3D(36, 2) = 0
				Pt3D(37, 0) = Pt3D(2, 0) : Pt3D(37, 1) = Pt3D(6, 1) : Pt3D(37, 2) = 0
				Pt3D(8, 0) = aP(0) : Pt3D(8, 1) = aP(1) - MlÜs : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) + hK + MlÜs : Pt3D(9, 2) = 0
				Pt3D(11, 0) = aP(0) - Ins : Pt3D(11, 1) = aP(1) + aW : Pt3D(11, 2) = 0
				Pt3D(12, 0) = Pt3D(11, 0) : Pt3D(12, 1) = aP(1) + m1 - aW : Pt3D(12, 2) = 0
				Pt3D(13, 0) = aP(0) - Br : Pt3D(13, 1) = Pt3D(12, 1) : Pt3D(13, 2) = 0
				Pt3D(14, 0) = aP(0) + Br : Pt3D(14, 1) = Pt3D(12, 1) : Pt3D(14, 2) = 0
				Pt3D(15, 0) = aP(0) + Ins : Pt3D(15, 1) = Pt3D(12, 1) : Pt3D(15, 2) = 0
				Pt3D(16, 0) = Pt3D(15, 0) : Pt3D(16, 1) = Pt3D(11, 1) : Pt3D(16, 2) = 0
				Pt3D(17, 0) = Pt3D(14, 0) : Pt3D(17, 1) = Pt3D(16, 1) : Pt3D(17, 2) = 0
				Pt3D(18, 0) = Pt3D(13, 0) : Pt3D(18, 1) = Pt3D(17, 1) : Pt3D(18, 2) = 0
				Pt3D(19, 0) = Pt3D(11, 0) : Pt3D(19, 1) = Pt3D(11, 1) : Pt3D(19, 2) = 0

				Pt3D(13, 3) = -CAD.AbstandInAusbuchtung(Pt3D, 12, 13, aW)
				Pt3D(15, 3) = Pt3D(13, 3)
				Pt3D(17, 3) = Pt3D(13, 3)
				Pt3D(19, 3) = Pt3D(13, 3)
				Pt3D(14, 3) = -CAD.AbstandInAusbuchtung(Pt3D, 13, 14, aW)
				Pt3D(18, 3) = Pt3D(14, 3)

				Pt3D(20, 0) = aP(0) - tx : Pt3D(20, 1) = aP(1) : Pt3D(20, 2) = 0
				Pt3D(21, 0) = aP(0) : Pt3D(21, 1) = aP(1) : Pt3D(21, 2) = 0
				Pt3D(22, 0) = aP(0) + tx : Pt3D(22, 1) = aP(1) : Pt3D(22, 2) = 0
				Pt3D(23, 0) = aP(0) - tx : Pt3D(23, 1) = aP(1) + m1 : Pt3D(23, 2) = 0
				Pt3D(24, 0) = aP(0) : Pt3D(24, 1) = Pt3D(23, 1) : Pt3D(24, 2) = 0
				Pt3D(25, 0) = aP(0) + tx : Pt3D(25, 1) = Pt3D(23, 1) : Pt3D(25, 2) = 0

				' Rx is the mean of L1q/2 and sw/2; for L1q = 10 and sw = 17 it is 5 + 1.75 =
				' 6.75. s8 is an eighth of the distance from 27 to 29. Points 28 and 31 are placed
				' on the lines from 27 toward 34 and from 32 toward 35, each s8 short of its end.
				Rx = L1q / 2 + (sw - L1q) / 4
				Pt3D(26, 0) = Pt3D(15, 0) : Pt3D(26, 1) = Pt3D(15, 1) : Pt3D(26, 2) = Pt3D(15, 2)
				Pt3D(27, 0) = aP(0) + swH : Pt3D(27, 1) = aP(1) + m1 : Pt3D(27, 2) = 0 : Pt3D(27, 3) = 0.045
				Pt3D(29, 0) = aP(0) + Rx : Pt3D(29, 1) = aP(1) + hK : Pt3D(29, 2) = 0 : Pt3D(29, 3) = 0.24
				Pt3D(30, 0) = aP(0) - Rx : Pt3D(30, 1) = aP(1) + hK : Pt3D(30, 2) = 0
				Pt3D(32, 0) = aP(0) - swH : Pt3D(32, 1) = aP(1) + m1 : Pt3D(32, 2) = 0 : Pt3D(32, 3) = 0.065
				Pt3D(33, 0) = Pt3D(12, 0) : Pt3D(33, 1) = Pt3D(12, 1) : Pt3D(33, 2) = Pt3D(12, 2) : Pt3D(33, 3) = 0.045

				s8 = CAD.Distance(Pt3D, 27, 29) / 8
				Pt3D(34, 0) = Pt3D(29, 0) + s8 : Pt3D(34, 1) = Pt3D(29, 1) : Pt3D(34, 2) = 0
				Pt3D(35, 0) = Pt3D(30, 0) - s8 : Pt3D(35, 1) = Pt3D(30, 1) : Pt3D(34, 2) = 0

				RotB = CAD.Polar(Pt3D, 27, CAD.Angle(Pt3D, 27, 34), CAD.Distance(Pt3D, 27, 34) - s8)
				Pt3D(28, 0) = RotB(0) : Pt3D(28, 1) = RotB(1) : Pt3D(28, 2) = 0 : Pt3D(28, 3) = 0.065
				RotB = CAD.Polar(Pt3D, 32, CAD.Angle(Pt3D, 32, 35), CAD.Distance(Pt3D, 32, 35) - s8)
				Pt3D(31, 0) = RotB(0) : Pt3D(31, 1) = RotB(1) : Pt3D(31, 2) = 0 : Pt3D(31, 3) = 0.24

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 23, 25, 0, 0)
				CAD.AddLine(Pt3D, 13, 18, 0, 0)
				CAD.AddLine(Pt3D, 14, 17, 0, 0)
				CAD.AddLwPolyline(Pt3D, 11, 19, True)
				CAD.AddLwPolyline(Pt3D, 26, 33, False)
				CAD.AddLine(Pt3D, 20, 22, 0, 0)

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				' The line across the width at m1, on layer 2 unless vZ is checked.
				CAD.AddLine(Pt3D, 32, 27, 0, 0)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLine(Pt3D, 0, 1, 0, 0)
					CAD.AddLine(Pt3D, 2, 3, 0, 0)
					CAD.AddLine(Pt3D, 36, 37, 0, 0)
					CAD.AddLine(Pt3D, 4, 5, 0, 0)
					CAD.AddLine(Pt3D, 6, 7, 0, 0)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					CAD.AddLine(Pt3D, 9, 8, 0, 0)
				End If

			Case "DIN1587_1"

				Drehung = 90
				If L1q > 10 Then
					zH = tK - fK
				Else
					zH = tK - xK
				End If

				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = aP(1) + zH : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = Pt3D(1, 1) : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = Pt3D(0, 1) : Pt3D(3, 2) = 0

				' hS = sqrt((r / sin 59°)^2 - r^2) with r = d2q/2, which equals r / tan 59°; r = 4
				' gives about 2.403. Point 6 sits that far above height tK on the axis, so
				' polyline 4 to 8 closes the inner lines with a point.
				hS = Math.Sqrt(d2q / 2 / Math.Sin(59 * Math.PI / 180) * (d2q / 2) / Math.Sin(59 * Math.PI / 180) - d2q / 2 * (d2q / 2))

				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = aP(1) + tK : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) : Pt3D(6, 1) = Pt3D(5, 1) + hS : Pt3D(6, 2) = 0
				Pt3D(7, 0) = aP(0) + d2q / 2 : Pt3D(7, 1) = Pt3D(5, 1) : Pt3D(7, 2) = 0
				Pt3D(8, 0) = Pt3D(7, 0) : Pt3D(8, 1) = Pt3D(4, 1) : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) - MlÜs : Pt3D(9, 2) = 0
				Pt3D(10, 0) = aP(0) : Pt3D(10, 1) = aP(1) + hK + MlÜs : Pt3D(10, 2) = 0
				Pt3D(11, 0) = aP(0) - Ins : Pt3D(11, 1) = aP(1) + aW : Pt3D(11, 2) = 0
				Pt3D(12, 0) = Pt3D(11, 0) : Pt3D(12, 1) = aP(1) + mH - aW : Pt3D(12, 2) = 0
				Pt3D(13, 0) = aP(0) - Br : Pt3D(13, 1) = Pt3D(12, 1) : Pt3D(13, 2) = 0
				Pt3D(14, 0) = aP(0) + Br : Pt3D(14, 1) = Pt3D(12, 1) : Pt3D(14, 2) = 0
				Pt3D(15, 0) = aP(0) + Ins : Pt3D(15, 1) = Pt3D(12, 1) : Pt3D(15, 2) = 0
				Pt3D(16, 0) = Pt3D(15, 0) : Pt3D(16, 1) = Pt3D(11, 1) : Pt3D(16, 2) = 0
				Pt3D(17, 0) = Pt3D(14, 0) : Pt3D(17, 1) = Pt3D(16, 1) : Pt3D(17, 2) = 0
				Pt3D(18, 0) = Pt3D(13, 0) : Pt3D(18, 1) = Pt3D(17, 1) : Pt3D(18, 2) = 0
				Pt3D(19, 0) = Pt3D(11, 0) : Pt3D(19, 1) = Pt3D(11, 1) : Pt3D(19, 2) = 0

				Pt3D(13, 3) = -CAD.AbstandInAusbuchtung(Pt3D, 12, 13, aW)
				Pt3D(15, 3) = Pt3D(13, 3)
				Pt3D(17, 3) = Pt3D(13, 3)
				Pt3D(19, 3) = Pt3D(13, 3)
				Pt3D(14, 3) = -CAD.AbstandInAusbuchtung(Pt3D, 13, 14, aW)
				Pt3D(18, 3) = Pt3D(14, 3)

				tx = (eM - Br * 2) / 4 + Br
				Pt3D(20, 0) = aP(0) - tx : Pt3D(20, 1) = aP(1) : Pt3D(20, 2) = 0
				Pt3D(21, 0) = aP(0) : Pt3D(21, 1) = aP(1) : Pt3D(21, 2) = 0
				Pt3D(22, 0) = aP(0) + tx : Pt3D(22, 1) = aP(1) : Pt3D(22, 2) = 0
				Pt3D(23, 0) = aP(0) - tx : Pt3D(23, 1) = aP(1) + m1 : Pt3D(23, 2) = 0
				Pt3D(24, 0) = aP(0) : Pt3D(24, 1) = Pt3D(23, 1) : Pt3D(24, 2) = 0
				Pt3D(25, 0) = aP(0) + tx : Pt3D(25, 1) = Pt3D(23, 1) : Pt3D(25, 2) = 0

				' Points 26 to 33 trace the part above mH: from the body edge at swH, in to d2/2,
				' up to hK - d2/2, across to -d2/2, down to mH and out to -swH, ending at point
				' 12.
				Pt3D(26, 0) = Pt3D(15, 0) : Pt3D(26, 1) = Pt3D(15, 1) : Pt3D(26, 2) = Pt3D(15, 2)
				Pt3D(27, 0) = aP(0) + swH : Pt3D(27, 1) = aP(1) + mH : Pt3D(27, 2) = 0 : Pt3D(27, 3) = 0.045
				Pt3D(28, 0) = aP(0) + d2 / 2 : Pt3D(28, 1) = Pt3D(27, 1) : Pt3D(28, 2) = 0
				Pt3D(29, 0) = Pt3D(28, 0) : Pt3D(29, 1) = aP(1) + hK - d2 / 2 : Pt3D(29, 2) = 0
				Pt3D(30, 0) = Pt3D(28, 0) - d2 : Pt3D(30, 1) = Pt3D(29, 1) : Pt3D(30, 2) = 0 : Pt3D(30, 3) = 1
				Pt3D(31, 0) = Pt3D(30, 0) : Pt3D(31, 1) = Pt3D(28, 1) : Pt3D(31, 2) = 0
				Pt3D(32, 0) = aP(0) - swH : Pt3D(32, 1) = Pt3D(31, 1) : Pt3D(32, 2) = 0
				Pt3D(33, 0) = Pt3D(12, 0) : Pt3D(33, 1) = Pt3D(12, 1) : Pt3D(33, 2) = Pt3D(12, 2) : Pt3D(33, 3) = 0.045

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 13, 18, 0, 0)
				CAD.AddLine(Pt3D, 14, 17, 0, 0)
				CAD.AddLwPolyline(Pt3D, 11, 19, True)
				CAD.AddLwPolyline(Pt3D, 26, 33, False)
				CAD.AddLine(Pt3D, 20, 22, 0, 0)

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 31, 28, 0, 0)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLwPolyline(Pt3D, 0, 3, False)
					CAD.AddLine(Pt3D, 5, 7, 0, 0)
					CAD.AddLwPolyline(Pt3D, 4, 8, False)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 9, 10, 0, 0)
				End If

			Case "DIN431A_2", "DIN431B_2", "DIN439A_2", "DIN439B_2", "DIN934_2", "DIN936_2", "DIN6915_2"

				Drehung = 90
				If nld = "DIN431A_2" OrElse nld = "DIN431B_2" Then
					fz2q = (eM - d2) / 2 * Math.Tan(15 * Math.PI / 180)
					aW = fz2q - fz2q * 0.3
				Else
					fz2q = aW
				End If

				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = Pt3D(0, 1) + mH : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = Pt3D(0, 1) : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = Pt3D(2, 1) + mH : Pt3D(3, 2) = 0
				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = Pt3D(4, 1) + mH : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) + d2q / 2 : Pt3D(6, 1) = aP(1) : Pt3D(6, 2) = 0
				Pt3D(7, 0) = Pt3D(6, 0) : Pt3D(7, 1) = Pt3D(6, 1) + mH : Pt3D(7, 2) = 0
				Pt3D(8, 0) = aP(0) : Pt3D(8, 1) = aP(1) + mH + MlÜs : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) - MlÜs : Pt3D(9, 2) = 0
				Pt3D(10, 0) = aP(0) - swH : Pt3D(10, 1) = aP(1) : Pt3D(10, 2) = 0
				Pt3D(11, 0) = aP(0) + swH : Pt3D(11, 1) = Pt3D(0, 1) : Pt3D(11, 2) = 0
				Pt3D(12, 0) = Pt3D(11, 0) : Pt3D(12, 1) = Pt3D(11, 1) + mH : Pt3D(12, 2) = 0
				Pt3D(13, 0) = Pt3D(10, 0) : Pt3D(13, 1) = Pt3D(10, 1) + mH : Pt3D(13, 2) = 0
				Pt3D(14, 0) = aP(0) : Pt3D(14, 1) = aP(1) : Pt3D(14, 2) = 0
				Pt3D(15, 0) = Pt3D(14, 0) : Pt3D(15, 1) = Pt3D(14, 1) + mH : Pt3D(15, 2) = 0
				Pt3D(16, 0) = aP(0) + Br : Pt3D(16, 1) = Pt3D(0, 1) : Pt3D(16, 2) = 0
				Pt3D(17, 0) = Pt3D(16, 0) : Pt3D(17, 1) = Pt3D(16, 1) + mH : Pt3D(17, 2) = 0
				Pt3D(20, 0) = aP(0) - swH : Pt3D(20, 1) = aP(1) + fz2q : Pt3D(20, 2) = 0
				Pt3D(21, 0) = aP(0) : Pt3D(21, 1) = Pt3D(20, 1) : Pt3D(21, 2) = 0
				Pt3D(22, 0) = aP(0) + swH : Pt3D(22, 1) = Pt3D(20, 1) : Pt3D(22, 2) = 0
				Pt3D(23, 0) = Pt3D(20, 0) : Pt3D(23, 1) = aP(1) + mH - fz2q : Pt3D(23, 2) = 0
				Pt3D(24, 0) = Pt3D(21, 0) : Pt3D(24, 1) = Pt3D(23, 1) : Pt3D(24, 2) = 0
				Pt3D(25, 0) = Pt3D(22, 0) : Pt3D(25, 1) = Pt3D(23, 1) : Pt3D(25, 2) = 0

				' 21's fourth value comes from AbstandInAusbuchtung. 22 copies it, and the top row
				' 24 and 25 takes its negation so top and bottom mirror each other.
				Pt3D(21, 3) = CAD.AbstandInAusbuchtung(Pt3D, 20, 21, aW)
				Pt3D(22, 3) = Pt3D(21, 3)
				Pt3D(24, 3) = -Pt3D(21, 3)
				Pt3D(25, 3) = -Pt3D(21, 3)

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				If nld = "DIN439A_2" Then
					CAD.AddLine(Pt3D, 14, 15, 0, 0)
				ElseIf nld = "DIN431A_2" OrElse nld = "DIN431B_2" Then
					CAD.AddLine(Pt3D, 21, 15, 0, 0)
					CAD.AddLwPolyline(Pt3D, 23, 25, False)
				Else
					CAD.AddLine(Pt3D, 21, 24, 0, 0)
					CAD.AddLwPolyline(Pt3D, 20, 22, False)
					CAD.AddLwPolyline(Pt3D, 23, 25, False)
				End If

				CAD.AddLwPolyline(Pt3D, 10, 13, True)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLine(Pt3D, 0, 1, 0, 0)
					CAD.AddLine(Pt3D, 2, 3, 0, 0)
					CAD.AddLine(Pt3D, 4, 5, 0, 0)
					CAD.AddLine(Pt3D, 6, 7, 0, 0)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					CAD.AddLine(Pt3D, 8, 9, 0, 0)
				End If

			' Body rows 10 to 12 and 13 to 15 at aW and m1 - aW. The closed polyline 16 to 24 runs
			' round the body at ±swH from 0 to m1 and over the part up to hK. Here s8 is an eighth
			' of the distance 16 to 22, and 20 and 23 lie s8 short of 26 and 25 on the lines from
			' 19 and 16.
			Case "DIN985_2"

				Drehung = 90

				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) + hK : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = aP(1) : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = aP(1) + hK : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = aP(1) : Pt3D(3, 2) = 0
				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) + m2 : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = aP(1) : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) + d2q / 2 : Pt3D(6, 1) = aP(1) + m2 : Pt3D(6, 2) = 0
				Pt3D(7, 0) = Pt3D(6, 0) : Pt3D(7, 1) = aP(1) : Pt3D(7, 2) = 0
				Pt3D(36, 0) = Pt3D(0, 0) : Pt3D(36, 1) = Pt3D(4, 1) : Pt3D(36, 2) = 0
				Pt3D(37, 0) = Pt3D(2, 0) : Pt3D(37, 1) = Pt3D(6, 1) : Pt3D(37, 2) = 0
				Pt3D(8, 0) = aP(0) : Pt3D(8, 1) = aP(1) - MlÜs : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) + hK + MlÜs : Pt3D(9, 2) = 0
				Pt3D(10, 0) = aP(0) - swH : Pt3D(10, 1) = aP(1) + aW : Pt3D(10, 2) = 0
				Pt3D(11, 0) = aP(0) : Pt3D(11, 1) = Pt3D(10, 1) : Pt3D(11, 2) = 0
				Pt3D(12, 0) = aP(0) + swH : Pt3D(12, 1) = Pt3D(10, 1) : Pt3D(12, 2) = 0
				Pt3D(13, 0) = Pt3D(10, 0) : Pt3D(13, 1) = aP(1) + m1 - aW : Pt3D(13, 2) = 0
				Pt3D(14, 0) = Pt3D(11, 0) : Pt3D(14, 1) = Pt3D(13, 1) : Pt3D(14, 2) = 0
				Pt3D(15, 0) = Pt3D(12, 0) : Pt3D(15, 1) = Pt3D(13, 1) : Pt3D(15, 2) = 0

				Pt3D(11, 3) = CAD.AbstandInAusbuchtung(Pt3D, 10, 11, aW)
				Pt3D(12, 3) = Pt3D(11, 3)
				Pt3D(14, 3) = -Pt3D(11, 3)
				Pt3D(15, 3) = -Pt3D(11, 3)

				Pt3D(16, 0) = aP(0) - swH : Pt3D(16, 1) = aP(1) + m1 : Pt3D(16, 2) = 0 : Pt3D(16, 3) = 0.057
				Pt3D(17, 0) = Pt3D(16, 0) : Pt3D(17, 1) = aP(1) : Pt3D(17, 2) = 0
				Pt3D(18, 0) = aP(0) + swH : Pt3D(18, 1) = Pt3D(17, 1) : Pt3D(18, 2) = 0
				Pt3D(19, 0) = Pt3D(18, 0) : Pt3D(19, 1) = Pt3D(16, 1) : Pt3D(19, 2) = 0

				Rx = L1q / 2 + (sw - L1q) / 4
				Pt3D(21, 0) = aP(0) + Rx : Pt3D(21, 1) = aP(1) + hK : Pt3D(21, 2) = 0 : Pt3D(21, 3) = 0.23
				Pt3D(22, 0) = aP(0) - Rx : Pt3D(22, 1) = aP(1) + hK : Pt3D(22, 2) = 0

				s8 = CAD.Distance(Pt3D, 16, 22) / 8
				Pt3D(26, 0) = Pt3D(21, 0) + s8 : Pt3D(26, 1) = aP(1) + hK : Pt3D(26, 2) = 0
				Pt3D(25, 0) = Pt3D(22, 0) - s8 : Pt3D(25, 1) = Pt3D(26, 1) : Pt3D(25, 2) = 0

				RotB = CAD.Polar(Pt3D, 19, CAD.Angle(Pt3D, 19, 26), CAD.Distance(Pt3D, 19, 26) - s8)
				Pt3D(20, 0) = RotB(0) : Pt3D(20, 1) = RotB(1) : Pt3D(20, 2) = 0 : Pt3D(20, 3) = 0.057
				RotB = CAD.Polar(Pt3D, 16, CAD.Angle(Pt3D, 16, 25), CAD.Distance(Pt3D, 16, 25) - s8)
				Pt3D(23, 0) = RotB(0) : Pt3D(23, 1) = RotB(1) : Pt3D(23, 2) = 0 : Pt3D(23, 3) = 0.23
				Pt3D(24, 0) = Pt3D(16, 0) : Pt3D(24, 1) = Pt3D(16, 1) : Pt3D(24, 2) = Pt3D(16, 2) : Pt3D(24, 3) = 0.057

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 14, 11, 0, 0)
				CAD.AddLwPolyline(Pt3D, 13, 15, False)
				CAD.AddLwPolyline(Pt3D, 10, 12, False)
				CAD.AddLwPolyline(Pt3D, 16, 24, True)

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 16, 19, 0, 0)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLine(Pt3D, 0, 1, 0, 0)
					CAD.AddLine(Pt3D, 2, 3, 0, 0)
					CAD.AddLine(Pt3D, 36, 37, 0, 0)
					CAD.AddLine(Pt3D, 4, 5, 0, 0)
					CAD.AddLine(Pt3D, 6, 7, 0, 0)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					CAD.AddLine(Pt3D, 8, 9, 0, 0)
				End If

			Case "DIN1587_2"

				Drehung = 90
				If L1q > 10 Then
					zH = tK - fK
				Else
					zH = tK - xK
				End If

				Pt3D(0, 0) = aP(0) - L1q / 2 : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0
				Pt3D(1, 0) = Pt3D(0, 0) : Pt3D(1, 1) = aP(1) + zH : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) + L1q / 2 : Pt3D(2, 1) = Pt3D(1, 1) : Pt3D(2, 2) = 0
				Pt3D(3, 0) = Pt3D(2, 0) : Pt3D(3, 1) = Pt3D(0, 1) : Pt3D(3, 2) = 0

				hS = Math.Sqrt(d2q / 2 / Math.Sin(59 * Math.PI / 180) * (d2q / 2) / Math.Sin(59 * Math.PI / 180) - d2q / 2 * (d2q / 2))

				Pt3D(4, 0) = aP(0) - d2q / 2 : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = 0
				Pt3D(5, 0) = Pt3D(4, 0) : Pt3D(5, 1) = aP(1) + tK : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) : Pt3D(6, 1) = Pt3D(5, 1) + hS : Pt3D(6, 2) = 0
				Pt3D(7, 0) = aP(0) + d2q / 2 : Pt3D(7, 1) = Pt3D(5, 1) : Pt3D(7, 2) = 0
				Pt3D(8, 0) = Pt3D(7, 0) : Pt3D(8, 1) = Pt3D(4, 1) : Pt3D(8, 2) = 0
				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) - MlÜs : Pt3D(9, 2) = 0
				Pt3D(10, 0) = aP(0) : Pt3D(10, 1) = aP(1) + hK + MlÜs : Pt3D(10, 2) = 0
				Pt3D(11, 0) = aP(0) - swH : Pt3D(11, 1) = aP(1) + aW : Pt3D(11, 2) = 0
				Pt3D(12, 0) = aP(0) : Pt3D(12, 1) = Pt3D(11, 1) : Pt3D(12, 2) = 0
				Pt3D(13, 0) = aP(0) + swH : Pt3D(13, 1) = Pt3D(11, 1) : Pt3D(13, 2) = 0
				Pt3D(14, 0) = Pt3D(11, 0) : Pt3D(14, 1) = aP(1) + mH - aW : Pt3D(14, 2) = 0
				Pt3D(15, 0) = Pt3D(12, 0) : Pt3D(15, 1) = Pt3D(14, 1) : Pt3D(15, 2) = 0
				Pt3D(16, 0) = Pt3D(13, 0) : Pt3D(16, 1) = Pt3D(14, 1) : Pt3D(16, 2) = 0

				Pt3D(12, 3) = CAD.AbstandInAusbuchtung(Pt3D, 11, 12, aW)
				Pt3D(13, 3) = Pt3D(12, 3)
				Pt3D(15, 3) = -Pt3D(12, 3)
				Pt3D(16, 3) = -Pt3D(12, 3)

				Pt3D(17, 0) = aP(0) - swH : Pt3D(17, 1) = aP(1) + mH : Pt3D(17, 2) = 0
				Pt3D(18, 0) = Pt3D(17, 0) : Pt3D(18, 1) = aP(1) : Pt3D(18, 2) = 0
				Pt3D(19, 0) = aP(0) + swH : Pt3D(19, 1) = Pt3D(18, 1) : Pt3D(19, 2) = 0
				Pt3D(20, 0) = Pt3D(19, 0) : Pt3D(20, 1) = Pt3D(17, 1) : Pt3D(20, 2) = 0
				Pt3D(21, 0) = aP(0) + d2 / 2 : Pt3D(21, 1) = Pt3D(20, 1) : Pt3D(21, 2) = 0
				Pt3D(22, 0) = Pt3D(21, 0) : Pt3D(22, 1) = aP(1) + hK - d2 / 2 : Pt3D(22, 2) = 0
				Pt3D(23, 0) = Pt3D(21, 0) - d2 : Pt3D(23, 1) = Pt3D(22, 1) : Pt3D(23, 2) = 0 : Pt3D(23, 3) = 1
				Pt3D(24, 0) = Pt3D(23, 0) : Pt3D(24, 1) = Pt3D(21, 1) : Pt3D(24, 2) = 0

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLwPolyline(Pt3D, 11, 13, False)
				CAD.AddLwPolyline(Pt3D, 14, 16, False)
				CAD.AddLine(Pt3D, 15, 12, 0, 0)
				CAD.AddLwPolyline(Pt3D, 17, 24, True)

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				CAD.AddLine(Pt3D, 24, 21, 0, 0)

				If mG.Checked Then
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
					CAD.AddLwPolyline(Pt3D, 0, 3, False)
					CAD.AddLine(Pt3D, 5, 7, 0, 0)
					CAD.AddLwPolyline(Pt3D, 4, 8, False)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					CAD.AddLine(Pt3D, 10, 9, 0, 0)
				End If

			' View without rotation. Points 0 to 3 form the cross for mM, reaching MlÜs past Ins
			' horizontally and past sw/2 vertically. Point 4 carries sw for the hexagon from
			' AddPolygon6. Circle 5 uses d2/2 for DIN431A/B and sw/2 otherwise, and is skipped for
			' DIN439A.
			Case "DIN431A_3", "DIN431B_3", "DIN439A_3", "DIN439B_3", "DIN934_3", "DIN936_3", "DIN985_3", "DIN1587_3", "DIN6915_3"

				Drehung = 0

				Pt3D(0, 0) = aP(0) - Ins - MlÜs : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0
				Pt3D(1, 0) = aP(0) + Ins + MlÜs : Pt3D(1, 1) = aP(1) : Pt3D(1, 2) = 0
				Pt3D(2, 0) = aP(0) : Pt3D(2, 1) = aP(1) + sw / 2 + MlÜs : Pt3D(2, 2) = 0
				Pt3D(3, 0) = aP(0) : Pt3D(3, 1) = aP(1) - sw / 2 - MlÜs : Pt3D(3, 2) = 0
				Pt3D(4, 0) = aP(0) : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = 0 : Pt3D(4, 3) = sw
				Pt3D(5, 0) = aP(0) : Pt3D(5, 1) = aP(1) : Pt3D(5, 2) = 0
				If nld = "DIN431A_3" OrElse nld = "DIN431B_3" Then
					Pt3D(5, 3) = d2 / 2
				Else
					Pt3D(5, 3) = sw / 2
				End If

				Pt3D(6, 0) = aP(0) : Pt3D(6, 1) = aP(1) : Pt3D(6, 2) = 0 : Pt3D(6, 3) = d2q / 2

				' Points 7 and 8 lie at L1q/2 from the centre, at 257.5° and 192.5°. When mG is
				' checked and vZ is off, AddArc uses them on layer 2; with vZ on, the full circle
				' 10 is drawn instead.
				Tmp0AKtmp0 = CAD.Polar(Pt3D, 6, 257.5 * Math.PI / 180, L1q / 2)
				Pt3D(7, 0) = Tmp0AKtmp0(0)
				Pt3D(7, 1) = Tmp0AKtmp0(1)
				Pt3D(7, 2) = 0

				Tmp0AKtmp0 = CAD.Polar(Pt3D, 6, 192.5 * Math.PI / 180, L1q / 2)
				Pt3D(8, 0) = Tmp0AKtmp0(0)
				Pt3D(8, 1) = Tmp0AKtmp0(1)
				Pt3D(8, 2) = 0
				Pt3D(8, 3) = 3.43084

				Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) : Pt3D(9, 2) = 0 : Pt3D(9, 3) = d2 / 2
				Pt3D(10, 0) = aP(0) : Pt3D(10, 1) = aP(1) : Pt3D(10, 2) = 0 : Pt3D(10, 3) = L1q / 2

				If vZ.Checked = False Then
					Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Else
					Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
				End If

				If "DIN439A_3" <> nld Then Tmp0AKtmp0 = CAD.AddCircle(Pt3D, 5)

				If "DIN985_3" = nld Then
					' DIN985 adds circle 9 at Rx plus 0.0368515 * L1q; for L1q = 10 and sw = 17
					' this gives 6.75 + 0.3685 = 7.1185.
					Pt3D(9, 0) = aP(0) : Pt3D(9, 1) = aP(1) : Pt3D(9, 2) = 0 : Pt3D(9, 3) = 0.0368515 * L1q + L1q / 2 + (sw - L1q) / 4
					CAD.AddCircle(Pt3D, 9)
				End If

				If "DIN1587_3" = nld Then Tmp0AKtmp0 = CAD.AddCircle(Pt3D, 9)

				CAD.AddPolygon6(Pt3D, 4, "P")

				If mG.Checked Then
					If "DIN1587_3" = nld Then
						Layer.NummerSeiteErstellenSetzen(3, "ME", True, True, True)
						CAD.AddCircle(Pt3D, 6)
						CAD.AddCircle(Pt3D, 10)
					Else
						CAD.AddCircle(Pt3D, 6)
						If vZ.Checked = False Then
							Layer.NummerSeiteErstellenSetzen(2, "ME", True, True, True)
							CAD.AddArc(Pt3D, 7, 8)
						Else
							CAD.AddCircle(Pt3D, 10)
						End If
					End If
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 0, 1, 0, 0)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 2, 3, 0, 0)
				End If

			Case "DIN431A_4", "DIN431B_4", "DIN439A_4", "DIN439B_4", "DIN934_4", "DIN936_4", "DIN6915_4"

				Drehung = 0

				' Solids aren't built in paper space. The case restores what was saved at the
				' start and leaves without creating a block.
				If CAD.ImPapierbereich() Then
					CAD.AltParameterSetzen() : CAD.BksSetzen()
					CAD.ZurückEnde()
					Fenster.EinAus(Me, True, True)
					Exit Sub
				End If

				' Point 0 carries sw for the hexagon, which is extruded by mH. Points 3 (base) and
				' 4 (top) carry swH, or d2/2 at the top for DIN431A/B. Their regions are extruded
				' with a taper and intersected with the prism. DIN431A/B get only the top cut and
				' DIN439A none.
				Pt3D(0, 0) = aP(0) : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0 : Pt3D(0, 3) = sw
				Pt3D(1, 0) = aP(0) : Pt3D(1, 1) = aP(1) : Pt3D(1, 2) = aP(2) - MlÜs
				Pt3D(2, 0) = aP(0) : Pt3D(2, 1) = aP(1) : Pt3D(2, 2) = aP(2) + mH + MlÜs
				Pt3D(3, 0) = aP(0) : Pt3D(3, 1) = aP(1) : Pt3D(3, 2) = 0 : Pt3D(3, 3) = swH
				Pt3D(4, 0) = aP(0) : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = aP(2) + mH

				If nld = "DIN431A_4" OrElse nld = "DIN431B_4" Then
					Pt3D(4, 3) = d2 / 2
				Else
					Pt3D(4, 3) = swH
				End If

				Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)
				Tmp0AKtmp1 = CAD.AddExtruded(CAD.AddPolygon6(Pt3D, 0, "R"), mH, 0)

				If nld <> "DIN439A_4" Then
					If nld = "DIN431A_4" OrElse nld = "DIN431B_4" Then
						Tmp0AKtmp2 = CAD.AddRegion(Pt3D, 4, 4)
						Tmp0AKtmp2 = CAD.AddExtruded(Tmp0AKtmp2, -mH, -4 / Math.PI)
						Tmp0AKtmp1 = CAD.Intersection3D(Tmp0AKtmp1, Tmp0AKtmp2)
					Else
						Tmp0AKtmp2 = CAD.AddRegion(Pt3D, 3, 3)
						Tmp0AKtmp2 = CAD.AddExtruded(Tmp0AKtmp2, mH, -3 / Math.PI)
						Tmp0AKtmp1 = CAD.Intersection3D(Tmp0AKtmp1, Tmp0AKtmp2)

						Tmp0AKtmp2 = CAD.AddRegion(Pt3D, 4, 4)
						Tmp0AKtmp2 = CAD.AddExtruded(Tmp0AKtmp2, -mH, -3 / Math.PI)
						Tmp0AKtmp1 = CAD.Intersection3D(Tmp0AKtmp1, Tmp0AKtmp2)
					End If
				End If

				If mG.Checked Then
					' With mG, the solid from GewindeZeichnen is subtracted from the body. It is
					' built from outer diameter L1q, core d2q, pitch fz1q, height mH and flank
					' angle Fw.
					Tmp0AKtmp2 = GewindeZeichnen(Pt3D(0, 0), Pt3D(0, 1), Pt3D(0, 2), L1q, d2q, fz1q, mH, Fw)
					CAD.Subtraction3D(Tmp0AKtmp1, Tmp0AKtmp2)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 1, 2, 0, 0)
				End If

			' Body of height m1 with both cuts. The part revolved from region 5 to 10, using
			' points 5 and 12 (12 is 0, 1, 0), is turned a quarter turn about X and united with
			' the body.
			Case "DIN985_4"

				Drehung = 0

				If CAD.ImPapierbereich() Then
					CAD.AltParameterSetzen() : CAD.BksSetzen()
					CAD.ZurückEnde()
					Fenster.EinAus(Me, True, True)
					Exit Sub
				End If

				Pt3D(0, 0) = aP(0) : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0 : Pt3D(0, 3) = sw
				Pt3D(1, 0) = aP(0) : Pt3D(1, 1) = aP(1) : Pt3D(1, 2) = aP(2) - MlÜs
				Pt3D(2, 0) = aP(0) : Pt3D(2, 1) = aP(1) : Pt3D(2, 2) = aP(2) + hK + MlÜs
				Pt3D(3, 0) = aP(0) : Pt3D(3, 1) = aP(1) : Pt3D(3, 2) = 0 : Pt3D(3, 3) = swH
				Pt3D(4, 0) = aP(0) : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = aP(2) + m1 : Pt3D(4, 3) = swH

				Rx = L1q / 2 + (sw - L1q) / 4
				Pt3D(5, 0) = aP(0) : Pt3D(5, 1) = aP(1) + hK : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) : Pt3D(6, 1) = aP(1) + m1 : Pt3D(6, 2) = 0
				Pt3D(7, 0) = aP(0) + swH : Pt3D(7, 1) = aP(1) + m1 : Pt3D(7, 2) = 0
				Pt3D(9, 0) = aP(0) + Rx : Pt3D(9, 1) = aP(1) + hK : Pt3D(9, 2) = 0 : Pt3D(9, 3) = 0.24
				Pt3D(10, 0) = Pt3D(5, 0) : Pt3D(10, 1) = Pt3D(5, 1) : Pt3D(10, 2) = 0

				s8 = CAD.Distance(Pt3D, 7, 9) / 8
				Pt3D(11, 0) = Pt3D(9, 0) + s8 : Pt3D(11, 1) = Pt3D(9, 1) : Pt3D(11, 2) = 0

				RotB = CAD.Polar(Pt3D, 7, CAD.Angle(Pt3D, 7, 11), CAD.Distance(Pt3D, 7, 11) - s8)
				Pt3D(8, 0) = RotB(0) : Pt3D(8, 1) = RotB(1) : Pt3D(8, 2) = 0 : Pt3D(8, 3) = 0.065

				Pt3D(12, 0) = 0 : Pt3D(12, 1) = 1 : Pt3D(12, 2) = 0

				Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)

				Tmp0AKtmp0 = CAD.AddPolygon6(Pt3D, 0, "R")
				Tmp0AKtmp1 = CAD.AddExtruded(Tmp0AKtmp0, m1, 0)

				Tmp0AKtmp2 = CAD.AddRegion(Pt3D, 3, 3)
				Tmp0AKtmp2 = CAD.AddExtruded(Tmp0AKtmp2, m1, -3 / Math.PI)
				Tmp0AKtmp1 = CAD.Intersection3D(Tmp0AKtmp1, Tmp0AKtmp2)

				Tmp0AKtmp2 = CAD.AddRegion(Pt3D, 4, 4)
				Tmp0AKtmp2 = CAD.AddExtruded(Tmp0AKtmp2, -m1, -3 / Math.PI)
				Tmp0AKtmp1 = CAD.Intersection3D(Tmp0AKtmp1, Tmp0AKtmp2)

				Tmp0AKtmp2 = CAD.AddRevolvedSolid(CAD.AddRegion(Pt3D, 5, 10), Pt3D, 5, 12)
				Tmp0AKtmp2 = CAD.RotateObjekt(Tmp0AKtmp2, Pt3D, 0, "X", Math.PI / 2)

				Tmp0AKtmp1 = CAD.Union3D(Tmp0AKtmp1, Tmp0AKtmp2)

				If mG.Checked Then
					' The thread height hK + 1 exceeds the full height hK, so the subtracted solid
					' covers the body and the united part.
					Tmp0AKtmp2 = GewindeZeichnen(Pt3D(0, 0), Pt3D(0, 1), Pt3D(0, 2), L1q, d2q, fz1q, hK + 1, Fw)
					CAD.Subtraction3D(Tmp0AKtmp1, Tmp0AKtmp2)
				End If

				If mM.Checked Then
					Layer.NummerSeiteErstellenSetzen(5, "ME", True, True, True)
					Tmp0AKtmp0 = CAD.AddLine(Pt3D, 1, 2, 0, 0)
				End If

			' As DIN985_4, but the body height is mH and the revolved part comes from region 5 to
			' 9 with points 5 and 10. The thread solid is built with height tK.
			Case "DIN1587_4"

				Drehung = 0

				If CAD.ImPapierbereich() Then
					CAD.AltParameterSetzen() : CAD.BksSetzen()
					CAD.ZurückEnde()
					Fenster.EinAus(Me, True, True)
					Exit Sub
				End If

				Pt3D(0, 0) = aP(0) : Pt3D(0, 1) = aP(1) : Pt3D(0, 2) = 0 : Pt3D(0, 3) = sw
				Pt3D(1, 0) = aP(0) : Pt3D(1, 1) = aP(1) : Pt3D(1, 2) = aP(2) - MlÜs
				Pt3D(2, 0) = aP(0) : Pt3D(2, 1) = aP(1) : Pt3D(2, 2) = aP(2) + hK + MlÜs
				Pt3D(3, 0) = aP(0) : Pt3D(3, 1) = aP(1) : Pt3D(3, 2) = 0 : Pt3D(3, 3) = swH
				Pt3D(4, 0) = aP(0) : Pt3D(4, 1) = aP(1) : Pt3D(4, 2) = aP(2) + mH : Pt3D(4, 3) = swH

				Pt3D(5, 0) = aP(0) : Pt3D(5, 1) = aP(1) + hK : Pt3D(5, 2) = 0
				Pt3D(6, 0) = aP(0) : Pt3D(6, 1) = aP(1) + mH : Pt3D(6, 2) = 0
				Pt3D(7, 0) = aP(0) + d2 / 2 : Pt3D(7, 1) = aP(1) + mH : Pt3D(7, 2) = 0
				Pt3D(8, 0) = aP(0) + d2 / 2 : Pt3D(8, 1) = aP(1) + hK - d2 / 2 : Pt3D(8, 2) = 0
				Pt3D(9, 0) = Pt3D(5, 0) : Pt3D(9, 1) = Pt3D(5, 1) : Pt3D(9, 2) = Pt3D(5, 2) : Pt3D(9, 3) = 0.414214
				Pt3D(10, 0) = 0 : Pt3D(10, 1) = 1 : Pt3D(10, 2) = 0

				Layer.NummerSeiteErstellenSetzen(1, "ME", True, True, True)

				Tmp0AKtmp0 = CAD.AddPolygon6(Pt3D, 0, "R")
				Tmp0AKtmp1 = CAD.AddExtruded(Tmp0AKtmp0, mH, 0)

				Tmp0AKtmp2 = CAD.AddRegion(Pt3D, 3, 3)
				Tmp0AKtmp2 = CAD.AddExtruded(Tmp0AKtmp2, mH, -3 / Math.PI)
				Tmp0AKtmp1 = CAD.Intersection3D(Tmp0AKtmp1, Tmp0AKtmp2)

				Tmp0AKtmp2 = CAD.AddRegion(Pt3D, 4, 4)
				Tmp0AKtmp2 = CAD.AddExtruded(Tmp0AKtmp2, -mH, -3 / Math.PI)
				Tmp0AKtmp1 = CAD.Intersection3D(Tmp0AKtmp1, Tmp0AKtmp2)

				Tmp0AKtmp2 = CAD.AddRevolvedSolid(CAD.AddRegion(Pt3D, 5, 9), Pt3D, 5, 10)
				Tmp0AKtmp2 = CAD.RotateObjekt(Tmp0AKtmp2, Pt3D, 0, "X", Math.PI / 2)

				Tmp0AKtmp1 = CAD.Union3D(Tmp0AKtmp1, Tmp0AKtmp2)

				If mG.Checked Then
					Tmp0AKtmp2 = GewindeZeichnen(Pt3D(0, 0), Pt3D(0, 1), Pt3D(0, 2), L1q, d2q, fz1q, tK, Fw)
					CAD.Subtraction3D(Tmp0AKtmp1, Tmp0AKtmp2)
				End If

		End Select

		nBksU = CAD.LetztesElementIndex()

#End Region

		' View 4 goes through the 3D Block calls and all other views through the 2D ones.
		' WieErstellen 0 and 1 differ only in the flag, which is True for the repeated insert; 2
		' replaces a block. Any other value calls no Block method, but the restore steps below
		' still run.
		If CInt(ViSplit(1)) = 4 Then

			Select Case WieErstellen
				Case 0
					Block.Einfügen("", Nothing, nBksR, nBksU, s4_, KeyBrowserAkAuf, CShort(Drehung), 1, False, "", Nothing, Nothing, True)
				Case 1
					Block.Einfügen("", Nothing, nBksR, nBksU, s4_, KeyBrowserAkAuf, CShort(Drehung), 1, True, "", Nothing, Nothing, True)
				Case 2
					Block.Tauschen(Nothing, nBksR, nBksU, s4_, KeyBrowserAkAuf, -1, 1, False, "", Nothing)
			End Select

		Else

			Select Case WieErstellen
				Case 0
					Block.Einfügen2d("", Nothing, nBksR, nBksU, s4_, KeyBrowserAkAuf, CShort(Drehung), 1, False, "", Nothing, Nothing)
				Case 1
					Block.Einfügen2d("", Nothing, nBksR, nBksU, s4_, KeyBrowserAkAuf, CShort(Drehung), 1, True, "", Nothing, Nothing)
				Case 2
					Block.Tauschen2d(Nothing, nBksR, nBksU, s4_, KeyBrowserAkAuf, "", Nothing, Nothing)
			End Select

		End If

		CAD.ZurückEnde()
		CAD.AltParameterSetzen() : CAD.BksSetzen()

		Fenster.EinAus(Me, True, True)

	End Sub

	''' <summary>
	''' Any mouse movement over the form, L or the menu items passes the form's focus state to
	''' Fenster.InVordergrund.
	''' </summary>
	Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles L.MouseMove, MyBase.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove,
	mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuTS.MouseMove

		Fenster.InVordergrund(Me, ContainsFocus)

	End Sub
End Class
End Namespace
