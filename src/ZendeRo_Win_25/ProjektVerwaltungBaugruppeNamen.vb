' Dialog that asks for an assembly name, keeps the entry in the settings value "BGN" under Key on
' every edit, and closes with Yes only if that name is not already taken. Filling the box on load
' does not save anything, because aktuall is set only after the field is filled. OK reads the
' saved value, not the text box.
Namespace ZendeRo_Win_25
Public Class ProjektVerwaltungBaugruppeNamen
    Public Const Key = "V_OE"
    Dim aktuall As Boolean

    Private Sub ProjektVerwaltungBaugruppeNamen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "BGN", "NEU")

        Me.Text = ProjektVerwaltung.Text
        ' Values other than 1 or 2 leave Hinweis and Frage unchanged.
        Select Case CInt(Reg.Lesen(Key, "BaugruppeNamen"))
            Case 1
                Hinweis.Text = Sp.ZPv(125)
                Frage.Text = Sp.ZPv(126)
            Case 2
                Hinweis.Text = Sp.ZPv(127)
                Frage.Text = Sp.ZPv(128)
        End Select
        OK_Button.Text = "OK"
        Cancel_Button.Text = Sp.A(39)

        Eingabe.Text = CStr(Reg.Lesen(Key, "BGN"))

        aktuall = True
    End Sub

    Private Sub Eingabe_TextChanged(sender As Object, e As EventArgs) Handles Eingabe.TextChanged
        Dim StartPos As Int16
        Dim TextNeu As String

        If aktuall Then
            StartPos = CShort(Eingabe.SelectionStart)
            TextNeu = Eingabe.Text

            If aktuall Then
                ' Changing Eingabe.Text below runs this handler again; that second pass finds no
                ' change in length and saves the cleaned text.
                TextNeu = Fu.SonderZeichenEntfernenErsetzen(TextNeu, "")

                If Eingabe.Text.Length <> TextNeu.Length Then
                    Eingabe.Text = TextNeu
                    ' This assumes one character was removed before the caret. For example, typing
                    ' at caret 5 gives StartPos 5, and the caret then goes back to 4.
                    Eingabe.SelectionStart = StartPos - 1
                    ' Markierung verschwindet wohl nur, wenn man die Länge auf 0 setzt.
                    Eingabe.SelectionLength = 0
                End If
            End If

            Reg.Schreiben(Key, "BGN", Eingabe.Text)
        End If
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim Eingabe As String = CStr(Reg.Lesen(Key, "BGN"))
        Dim ProjektOrdner = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis()

        ' The file path is built as folder & name & ".dwg", with no separator added.
        If IO.File.Exists(ProjektOrdner & Eingabe & ".dwg") Then
            Meldung.FehlerAnzeige(Sp.ZPv(129), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
        Else
            ' The name is accepted only if it is neither a .dwg file in the project folder nor an
            ' existing block reference.
            If CAD.SearchBlockRef(Eingabe, False) Is Nothing Then
                Me.DialogResult = DialogResult.Yes
                Me.Close()
            Else
                Meldung.FehlerAnzeige(Sp.ZPv(130), "I", "", Me, 410, 170, ContentAlignment.MiddleCenter)
            End If
        End If

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
