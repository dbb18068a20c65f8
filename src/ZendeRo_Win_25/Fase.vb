' A tool window lets the user pick one of eight chamfer variants and its distances or length and
' angle, then builds a LISP `PM_FASE` function that runs `_CHAMFER`, `_DMCHAMFER` or
' `_dmSelectEdges` and hands it to `LispCodeStart`. Every choice is persisted under `Key` through
' `Schreiben` and read back with `Lesen`, so `AnzeigeAK` and `OK` work from stored settings rather
' than from the controls. The shared flag `aktuall` stays False until `Load` has filled the
' controls, so the change handlers do not write those initial assignments back. `OK` saves the
' drawing state before the command loop and restores it in reverse order afterwards.
Namespace ZendeRo_Win_25
Public Class Fase
	''' <summary>
	''' Settings section name used for every `Schreiben`, `Lesen` and `Vorgabe` call in this form.
	''' </summary>
	Public Const Key As String = "Z_FA"
	''' <summary>
	''' Gate for the change handlers and for `Form_Move`; it is only True once `Load` has finished,
	''' and it is briefly False while minimizing.
	''' </summary>
	Public aktuall As Boolean

	Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

	Private Sub Text_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
		' Variants 7 and 8 are disabled in `C_3D` mode and enabled in `C_2D` and `GC_1` modes; any
		' other mode keeps their designer state.
		Select Case Programm.ProgArtWahl
			Case ProgArtW.C_3D
				Wahl7.Enabled = False
				Wahl8.Enabled = False
			Case ProgArtW.C_2D, ProgArtW.GC_1
				Wahl7.Enabled = True
				Wahl8.Enabled = True
		End Select

		Vorgabe(Key, "L", 0)
		Vorgabe(Key, "T", 0)
		' The size limits go through `Schreiben` on every load, unlike the other values, which go
		' through `Vorgabe`.
		Schreiben(Key, "Wmin", 378)
		Schreiben(Key, "Wmax", 600)
		Schreiben(Key, "Hmin", 370)
		Schreiben(Key, "Hmax", 370)
		Vorgabe(Key, "Wahl", 1)
		Vorgabe(Key, "TsErw", False)
		Vorgabe(Key, "TsFix", False)
		Vorgabe(Key, "R", 5)
		Vorgabe(Key, "ABWAHL", 1)
		Vorgabe(Key, "A1", 5)
		Vorgabe(Key, "A2", 5)
		Vorgabe(Key, "LG", 10)
		Vorgabe(Key, "W", 30)

		Text = Fas(0) & Programm.Überschrift

		A1T.Text = "A1"
		A2T.Text = "A2"
		AbWahl1.Text = "A ≠  ist ungleich"
		AbWahl2.Text = "A = gleich"
		AbWahl3.Text = "A 0  ist Null"
		LgT.Text = "L"
		WiT.Text = "W"

		Visible = False

		' The control box and all tooltips depend on the `mTT` entry in the `O_EI` section; when
		' it is off, the tooltip component is deactivated instead.
		If CType(Lesen("O_EI", "mTT"), Boolean) Then
			ControlBox = True
			TT.Active = True
			Wahl1.ToolTipText = Fas(1) & " - " & Fas(4) & " - " & Fas(6)
			Wahl2.ToolTipText = Fas(1) & " - " & Fas(5) & " - " & Fas(6)
			Wahl3.ToolTipText = Fas(1) & " - " & Fas(4) & " - " & Fas(7)
			Wahl4.ToolTipText = Fas(1) & " - " & Fas(5) & " -" & Fas(7)
			Wahl5.ToolTipText = Fas(2) & " - " & Fas(6)
			Wahl6.ToolTipText = Fas(2) & " - " & Fas(7)
			Wahl7.ToolTipText = Fas(3)
			Wahl8.ToolTipText = Fas(12)

			TT.SetToolTip(AbWahl1, "Die Fase kann mit unterschiedlichen Abständen eingefügt werden.")
			TT.SetToolTip(AbWahl2, "Die Fase kann mit einem Fasenabstand eingefügt werden.")
			TT.SetToolTip(AbWahl3, "Die Fase wird entfernt.")
			TT.SetToolTip(InfoBild, A(67))

			TT.SetToolTip(AbWahl1, Fas(8))
			TT.SetToolTip(AbWahl2, Fas(9))
			TT.SetToolTip(AbWahl3, Fas(10))
			TT.SetToolTip(InfoBild, A(67))
			mnuTsOK0.ToolTipText = Fas(11)
			mnuTsOK0.ToolTipText = "Fügt die gewählte Fase ein."
			mnuTsOK1.ToolTipText = "Fügt die gewählte Fase mehrfach ein. Abbruch mit der ESC-Taste."
			mnuTsFix.ToolTipText = A(26)
			mnuTsMin.ToolTipText = A(27)
			mnuTsHilf.ToolTipText = A(28)
			mnuTsAus.ToolTipText = A(29)
		Else
			ControlBox = False
			TT.Active = False
		End If
		Wahl.Cursor = Cursors.Hand
		' Runs while `aktuall` is still False; its `AnzeigeAK` call sets which inputs are enabled
		' for the stored variant.
		WahlAktive(Lesen(Key, "Wahl"))

		A1.Value = Lesen(Key, "A1")
		A2.Value = Lesen(Key, "A2")
		Lg.Value = Lesen(Key, "Lg")
		Wi.Value = Lesen(Key, "W")
		' A stored `ABWAHL` outside 1 to 3 leaves all three mode buttons unchecked.
		Select Case CInt(Lesen(Key, "ABWAHL"))
			Case 1 : AbWahl1.Checked = True
			Case 2 : AbWahl2.Checked = True
			Case 3 : AbWahl3.Checked = True
		End Select

		mnuTS.Cursor = Cursors.Hand
		mnuTsErw.Checked = CType(Lesen(Key, "TsErw"), Boolean)
		mnuTsFix.Checked = CType(Lesen(Key, "TsFix"), Boolean)

		Fenster.Anpassen(Me, Key, 1)
		' Set last, so the control assignments above do not trigger write-backs or window moves.
		aktuall = True
	End Sub
	Private Sub Text_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
		HilfeDateiStart("fase.html")
	End Sub
	Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InfoBild.Click
		ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor, Nothing)
	End Sub
	Private Sub Übersicht_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		Fenster.WennMöglichSchließen(Me)
	End Sub
	Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
		' With the window fixed (`TsFix` checked), ESC does nothing.
		If mnuTsFix.Checked = False Then Close()
	End Sub
	Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
		If aktuall Then Fenster.Schieben(Me)
	End Sub
#Region "Wahl Datei"
	Private Sub Wahl_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Wahl.MouseDoubleClick
		OK(False)
	End Sub
	Private Sub Wahl_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
		' Each item's `Tag` must hold its variant number from 1 to 8, because `WahlAktive`,
		' `AnzeigeAK` and `OK` all interpret the stored `Wahl` that way.
		Schreiben(Key, "Wahl", e.ClickedItem.Tag)
		WahlAktive(CType(e.ClickedItem.Tag, Short))
	End Sub
	''' <summary>
	''' Leaves exactly the item numbered `Nr` checked; a number outside 1 to 8 unchecks all of them.
	''' </summary>
	Private Sub WahlAktive(Nr As Short)
		If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
		If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
		If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
		If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
		If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
		If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
		If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
		If Nr = 8 Then Wahl8.Checked = True Else Wahl8.Checked = False

		AnzeigeAK()
	End Sub
#End Region
#Region "Werte "
	Private Sub A1_ValueChanged(sender As Object, e As EventArgs) Handles A1.ValueChanged
		' Only A1 and the mode buttons refresh the display through `AnzeigeAK`; the other value
		' handlers only persist the new value.
		If aktuall Then
			Schreiben(Key, "A1", A1.Value)
			AnzeigeAK()
		End If
	End Sub
	Private Sub A1M_Click(sender As Object, e As EventArgs) Handles A1M.Click
		If aktuall Then Eingabe_Messen(Me, A1)
	End Sub

	Private Sub A2_ValueChanged(sender As Object, e As EventArgs) Handles A2.ValueChanged
		If aktuall Then Schreiben(Key, "A2", A2.Value)
	End Sub
	Private Sub A2M_Click(sender As Object, e As EventArgs) Handles A2M.Click
		If aktuall Then Eingabe_Messen(Me, A2)
	End Sub

	Private Sub Lg_ValueChanged(sender As Object, e As EventArgs) Handles Lg.ValueChanged
		If aktuall Then Schreiben(Key, "LG", Lg.Value)
	End Sub
	Private Sub LgM_Click(sender As Object, e As EventArgs) Handles LgM.Click
		If aktuall Then Eingabe_Messen(Me, Lg)
	End Sub

	Private Sub W_ValueChanged(sender As Object, e As EventArgs) Handles Wi.ValueChanged
		If aktuall Then Schreiben(Key, "W", Wi.Value)
	End Sub
	Private Sub WM_Click(sender As Object, e As EventArgs)
		If aktuall Then Eingabe_Messen(Me, Wi)
	End Sub
#End Region
#Region "AbWahl"
	Private Sub AbWahl1_CheckedChanged(sender As Object, e As EventArgs) Handles AbWahl1.CheckedChanged
		If aktuall And AbWahl1.Checked = True Then
			Schreiben(Key, "ABWAHL", 1)
			AnzeigeAK()
		End If
	End Sub
	Private Sub AbWahl2_CheckedChanged(sender As Object, e As EventArgs) Handles AbWahl2.CheckedChanged
		If aktuall And AbWahl2.Checked = True Then
			Schreiben(Key, "ABWAHL", 2)
			AnzeigeAK()
		End If
	End Sub
	Private Sub AbWahl3_CheckedChanged(sender As Object, e As EventArgs) Handles AbWahl3.CheckedChanged
		If aktuall And AbWahl3.Checked = True Then
			Schreiben(Key, "ABWAHL", 3)
			AnzeigeAK()
		End If
	End Sub
	''' <summary>
	''' Derives four enable flags from the stored variant and mode: index 0 for the A1 group, 1 for
	''' A2, 2 for length and angle, and 3 for the three mode buttons. For example, `Wahl` 1 with
	''' `ABWAHL` 2 sets indexes 0 and 3, so A1 and the mode buttons stay active while A2, L and W
	''' are disabled. Inside this method, the local array `A` hides the `A()` text lookup.
	''' </summary>
	Private Sub AnzeigeAK()
		Dim A(4) As Boolean
		ReDim A(3)
		Dim W As Object
		W = Lesen(Key, "Wahl")
		' `W` is an `Object`, so these comparisons are late-bound against whatever type `Lesen`
		' returns.
		If W = 1 OrElse W = 3 Then
			Select Case CInt(Lesen(Key, "ABWAHL"))
				Case 1 : A(0) = True : A(1) = True : A(3) = True
				Case 2 : A(0) = True : A(3) = True
				Case 3 : A(3) = True
			End Select
		ElseIf W = 2 OrElse W = 4 Then
			A(2) = True
		ElseIf W = 5 OrElse W = 6 Then
			A(0) = True
		ElseIf W = 7 OrElse W = 8 Then
			A(0) = True
		End If

		A1T.Enabled = A(0)
		A1.Enabled = A(0)
		A1M.Enabled = A(0)

		A2T.Enabled = A(1)
		A2.Enabled = A(1)
		A2M.Enabled = A(1)

		LgT.Enabled = A(2)
		Lg.Enabled = A(2)
		LgM.Enabled = A(2)
		WiT.Enabled = A(2)
		Wi.Enabled = A(2)

		AbWahl1.Enabled = A(3)
		AbWahl2.Enabled = A(3)
		AbWahl3.Enabled = A(3)

		' The picture name follows the variant; for example, `Wahl` 3 loads "Fase3.wmf".
		BildAnzeigen("Fase" & Lesen(Key, "Wahl").ToString & ".wmf", InfoBild, True, False)
	End Sub
#End Region
#Region "Menü"
	Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsErw.Click
		If aktuall Then
			Schreiben(Key, "TsErw", mnuTsErw.Checked)
			Fenster.Anpassen(Me, Key, 1)
		End If
	End Sub
	Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
		Schreiben(Key, "TsFix", mnuTsFix.Checked)
		Fenster.Anpassen(Me, Key, 1)
	End Sub
	Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK0.Click
		OK(False)
	End Sub
	Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
		OK(True)
	End Sub
	Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
		' Minimizing raises `Move`, and clearing `aktuall` keeps that event from calling
		' `Fenster.Schieben`.
		aktuall = False
		WindowState = FormWindowState.Minimized
		aktuall = True
	End Sub
	Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
		HilfeDateiStart("fase.html")
	End Sub
	Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
		Close()
	End Sub
	Private Sub OK(wiederholen As Boolean)
		' If `Start` returns False, nothing is changed and the window stays enabled.
		If Start(True, True, Nothing) = False Then Exit Sub

		Fenster.EinAus(Me, False, True)

		Dim Wahl As Short = CInt(Lesen(Key, "Wahl"))
		Dim AbWahl As Short = CInt(Lesen(Key, "ABWAHL"))

		' The coordinate system and parameters are saved before `OSMODE` is set to 0;
		' `AltParameterSetzen` and `BksSetzen` restore them after the loop.
		ZurückAnfang()
		Prompt(Fas(0), True, False)
		BksSichernWsetzen()
		AltParameterSichern()
		ParameterSet("OSMODE", 0)
		BefehlAbbruch(False)

		Dim Inhalt As String
		Try
			Dim Abst1, Abst2 As String
			Dim L1, L2 As String
			Dim LgStr, W As String
			Dim Res As Object

			' Mode 1 uses A1 and A2, mode 2 repeats A1, and any other mode sends "0" for both
			' distances.
			Select Case AbWahl
				Case 1 : Abst1 = A1.Value.ToString : Abst2 = A2.Value.ToString
				Case 2 : Abst1 = A1.Value.ToString : Abst2 = Abst1
				Case Else : Abst1 = "0" : Abst2 = Abst1
			End Select
			' Each number gets a decimal point and double quotes for the LISP string; for example,
			' an A1 of 2,5 becomes "2.5" including the quotes.
			Abst1 = Chr(34) & Abst1.Replace(",", ".") & Chr(34)
			Abst2 = Chr(34) & Abst2.Replace(",", ".") & Chr(34)
			LgStr = Chr(34) & Lg.Value.ToString.Replace(",", ".") & Chr(34)
			W = Chr(34) & Wi.Value.ToString.Replace(",", ".") & Chr(34)

			' Only variants 1 to 6 set `TRIMMODE` (1 for 1, 2 and 5, 0 for 3, 4 and 6); variants 7
			' and 8 leave it unchanged.
			Select Case Wahl
				Case 1, 2, 5
					ParameterSet("TRIMMODE", 1)
				Case 3, 4, 6
					ParameterSet("TRIMMODE", 0)
			End Select
			' Without `wiederholen`, the loop runs once; with it, the loop repeats until a
			' cancelled pick or something else sets `LISP_ABBRUCH`.
			Do
				If LISP_ABBRUCH Then Exit Do
				Select Case Wahl
					Case 1, 2, 3, 4
						' A cancelled first pick ends the loop. If the second pick returns
						' Nothing, this pass runs no command, and the loop either ends or asks
						' again, depending on `wiederholen`.
						Res = GetSubEntity(EG(10), "AcDbLine,AcDbArc")
						If Res Is Nothing Then LISP_ABBRUCH = True : Exit Do
						Dim Obj1 As Object = GetSubEntity(EG(11), "AcDbLine,AcDbArc")
						If Obj1 IsNot Nothing Then
							' Element 1 of each pick result supplies the two values passed to
							' `LispListErstellen` to build the LISP selection argument.
							L1 = LispListErstellen(Res(1)(0), Res(1)(1), 0, False)
							L2 = LispListErstellen(Obj1(1)(0), Obj1(1)(1), 0, False)

							Select Case Wahl
								Case 1, 3
									Inhalt = "(defun PM_FASE()(Command""_CHAMFER"" ""_D""" & Abst1 & Abst2 & L1 & L2 & "))"
								Case 2, 4
									Inhalt = "(defun PM_FASE()(Command""_CHAMFER"" ""_A""" & LgStr & W & L1 & L2 & "))"
							End Select
							LispCodeStart(Inhalt, "(PM_FASE)", wiederholen, True, True, False)
						End If
					Case 5, 6
						Res = GetSubEntity("Polylinie wählen:", "AcDbPolyline")
						If Res Is Nothing Then LISP_ABBRUCH = True : Exit Do

						L1 = LispListErstellen(Res(1)(0), Res(1)(1), 0, False)
						' The polyline variants pass `Abst1` as both distances and add the `_P`
						' option, so A2 and the mode have no effect beyond choosing `Abst1`.
						Inhalt = "(defun PM_FASE()(Command""_CHAMFER"" ""_D""" & Abst1 & Abst1 & """_P""" & L1 & "))"
						LispCodeStart(Inhalt, "(PM_FASE)", wiederholen, True, True, False)
					Case 7
						' Variants 7 and 8 let the user select inside the command through `PAUSE`
						' and send only `Abst1`.
						Inhalt = "(defun PM_FASE()(setvar ""SELECTIONMODES"" 1)(Command""_DMCHAMFER"" PAUSE """" " & Abst1 & "))"
						Prompt(EG(12), True, False)
						LispCodeStart(Inhalt, "(PM_FASE)", wiederholen, True, True, False)
					Case 8
						Inhalt = "(defun PM_FASE()(setvar ""SELECTIONMODES"" 2)(Command""_dmSelectEdges"" PAUSE """")(Command""_DMCHAMFER"" ""_P"" " & Abst1 & "))"
						Prompt(A(96), True, False)
						LispCodeStart(Inhalt, "(PM_FASE)", wiederholen, True, True, False)
				End Select

				If wiederholen = False Then LISP_ABBRUCH = True
			Loop
		Catch ex As Exception
			' An exception cancels the running command; the restore steps below still run
			' afterwards.
			BefehlAbbruch(False)
		End Try

		StatusAnzeige("", False, True)
		AltParameterSetzen()
		BksSetzen()
		Fenster.EinAus(Me, True, True)
		ZurückEnde()
	End Sub
#End Region
	Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove, Wahl.MouseMove, Wahl1.MouseMove, Wahl2.MouseMove, Wahl3.MouseMove, Wahl4.MouseMove, Wahl5.MouseMove, Wahl6.MouseMove, Wahl6.MouseMove, Wahl8.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK1.MouseMove, mnuTsOK0.MouseMove, mnuTsErw.MouseMove
		' Mouse movement over the form, the menu or most variant items lets
		' `Fenster.InVordergrund` react, depending on whether focus is inside the form.
		Fenster.InVordergrund(Me, ContainsFocus)
	End Sub
End Class
End Namespace
