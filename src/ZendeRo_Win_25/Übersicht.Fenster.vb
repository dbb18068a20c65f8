' Loads this form's settings under the key UE, calling Vorgabe for each one before Lesen reads it
' back, and then applies them through ÜbersichtEinstellen and the icon-size and toolbar helpers.
' Closing goes through Fenster.WennMöglichSchließen, and ESC closes the form unless mnuTsFix is
' checked.
Namespace ZendeRo_Win_25
Partial Public Class Übersicht
	Inherits System.Windows.Forms.Form

	Public WithEvents mnuOnlineAnzeige As ToolStripButton

	Public Const Key As String = "UE"

	Private Sub Übersicht_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load


		If Expert Then 'zum testen
			Test1.Visible = True
			Test2.Visible = True
		Else
			Test1.Visible = False
			Test2.Visible = False
		End If

		Call Vorgabe(Key, "L", 0)
		Call Vorgabe(Key, "T", 0)
		' Math.Max turns a negative ProgArtWahl into index 0 before it indexes
		' BefehlsÜbersichtStartHöhe.
		Call Vorgabe(Key, "Hmin", BefehlsÜbersichtStartHöhe(Math.Max(Programm.ProgArtWahl, 0)))
		Call Schreiben("O_EI", "WahlBe1", Programm.ProgArtWahl)
		Call Vorgabe(Key, "Hmax", 700)
		Call Vorgabe(Key, "Wmin", 385)
		Call Vorgabe(Key, "Wmax", 700)
		' Keeps Wmax at least 315 above Wmin; for example, Wmin 385 with a stored Wmax of 600 is a
		' gap of 215, so Wmax becomes 700.
		If (Lesen(Key, "Wmax") - Lesen(Key, "Wmin")) < 315 Then
			Call Schreiben(Key, "Wmax", Lesen(Key, "Wmin") + 315)
		End If
		Call Vorgabe(Key, "IG", 36)
		Call Vorgabe(Key, "AS", 9)
		Call Vorgabe(Key, "TsErw", False)
		Call Vorgabe(Key, "TsFix", False)
		Call ÜbersichtEinstellen()
		mnuÜbersicht.Cursor = Cursors.Hand
		mnuTS.Cursor = Cursors.Hand
		mnuTsErw.Checked = CBool(Lesen(Key, "TsErw"))
		mnuTsFix.Checked = CBool(Lesen(Key, "TsFix"))
		IconGröße.Value = CInt(Lesen(Key, "IG"))
		Call IconGrößeAnpasen()
		Call mnuTsAk(True)
		aktuall = True
	End Sub

	Private Sub Übersicht_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
		Call HilfeStart()
	End Sub

	Private Sub Form_Closed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

		Call Fenster.WennMöglichSchließen(Me)

	End Sub

	Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
		' While mnuTsFix is checked, ESC leaves the form open.
		If mnuTsFix.Checked Then Exit Sub

		Me.Close()
	End Sub

End Class
End Namespace
