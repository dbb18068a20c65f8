' Shows a modal message with Yes/No/OK/Cancel buttons and returns the choice as a DialogResult.
' FehlerAnzeige copies its arguments into the fields of the default Meldung instance, shows it,
' and after it closes maps the letter that a button handler stored in JNO to the result. Load
' reads those fields to set the caption, colour, picture, visible buttons and size, and for "BC" a
' centred position.
Namespace ZendeRo_Win_25
Public Class Meldung
    Dim T As String, AFI As String, JNO As String, KeVo As String, Hö As Short, Br As Short, Ar As ContentAlignment
    Overloads Shared Function FehlerAnzeige(ByVal Text As String,
                                                   Optional ByVal AbruchFrageInfo As String = "I",
                                                   Optional ByVal KeyVon As String = "",
                                                   Optional ByVal FormSender As Form = Nothing,
                                                   Optional ByVal Breite As Short = 410,
                                                   Optional ByVal Höhe As Short = 170,
                                                   Optional ByVal Ausrichtung As ContentAlignment = ContentAlignment.MiddleCenter) As DialogResult
        Meldung.T = Text : Meldung.AFI = AbruchFrageInfo : Meldung.KeVo = KeyVon : Meldung.Hö = Höhe : Meldung.Br = Breite : Meldung.Ar = Ausrichtung
        ' Cleared before each showing, so closing without a button, for example from the title
        ' bar, yields DialogResult.None rather than the previous answer.
        Meldung.JNO = ""
        If FormSender Is Nothing Then
            Meldung.ShowDialog()
        Else
            Meldung.ShowDialog(FormSender)
        End If
        ' ShowDialog blocks until a click handler sets JNO and closes the form, so this reads the
        ' final choice.
        Select Case Meldung.JNO
            Case "J" : Return DialogResult.Yes
            Case "N" : Return DialogResult.No
            Case "O" : Return DialogResult.OK
            Case "A" : Return DialogResult.Cancel
            Case Else : Return DialogResult.None
        End Select
    End Function

    Private Sub Meldung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OK.Text = "OK"
        Ja.Text = Sp.A(36) : Nein.Text = Sp.A(37) : Abbruch.Text = Sp.A(39)
        AnzeigeText.Text = T
        AnzeigeText.TextAlign = Ar
        AnzeigeBild.Image = Nothing 'Wichtig, sonst bleibt bei AFI Wechsel: bg.image=x/F/I vom vorigen Durchgang erhalten
        Dim S() As Boolean
        ' Only the five codes below are accepted; for example "FAB" gives a green question dialog
        ' with Ja, Nein and Abbruch visible.
        Select Case AFI
            Case "A"
                Me.Text = Sp.Fe(0) & Definitionen.Programm.Überschrift : Me.BackColor = Color.Red : AnzeigeBild.BackgroundImage = My.Resources.MSG_Abbruch : S = {False, False, True, False}
            Case "AJN" : Me.Text = Sp.Fe(0) & Definitionen.Programm.Überschrift : Me.BackColor = Color.Red : AnzeigeBild.BackgroundImage = My.Resources.MSG_Abbruch : S = {True, True, False, False}
            Case "FJN" : Me.Text = Sp.Fe(1) & Definitionen.Programm.Überschrift : Me.BackColor = Color.Green : AnzeigeBild.BackgroundImage = My.Resources.MSG_Frage : S = {True, True, False, False}
            Case "FAB" : Me.Text = Sp.Fe(1) & Definitionen.Programm.Überschrift : Me.BackColor = Color.Green : AnzeigeBild.BackgroundImage = My.Resources.MSG_Frage : S = {True, True, False, True}
            Case "I"
                Me.Text = Sp.Fe(2) & Definitionen.Programm.Überschrift : Me.BackColor = Color.Blue : AnzeigeBild.BackgroundImage = My.Resources.MSG_Info : S = {False, False, True, False}
            ' Nothing converts to False, so an unknown code hides every button and only the window
            ' close ends the dialog.
            Case Else : MsgBox("Fehler: Falscher Parameter. A/F/I notwendig") : S = {Nothing, Nothing, Nothing, Nothing}
        End Select
        ' The flag order is Ja, Nein, OK, Abbruch, matching each S array above.
        Ja.Visible = S(0) : Nein.Visible = S(1) : OK.Visible = S(2) : Abbruch.Visible = S(3)
        Me.Width = Br : Me.Height = Hö

        Select Case KeVo
            Case "BC"
                ' Any failure to reach the object or read its window values is swallowed, and the
                ' form keeps its default position.
                Try
                    BCadObj = GetObject(, BcadSchlüsselNamen)
                    ' Centres this form on that window: for example, left 100, width 800 and form
                    ' width 410 give X = 100 + 400 − 205 = 295.
                    Dim X As Double = BCadObj.WindowLeft + BCadObj.Width / 2 - Me.Width / 2, Y As Double = BCadObj.WindowTop + BCadObj.Height / 2 - Me.Height / 2
                    Me.Left = X : Me.Top = Y
                Catch ex As Exception

                End Try
        End Select
    End Sub
    Private Sub Ja_Click(sender As Object, e As EventArgs) Handles Ja.Click
        JNO = "J" : Me.Close() : End Sub
    Private Sub Nein_Click(sender As Object, e As EventArgs) Handles Nein.Click
        JNO = "N" : Me.Close() : End Sub
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        JNO = "O" : Me.Close() : End Sub
    Private Sub Abbruch_Click(sender As Object, e As EventArgs) Handles Abbruch.Click
        JNO = "A" : Me.Close() : End Sub
End Class
End Namespace
