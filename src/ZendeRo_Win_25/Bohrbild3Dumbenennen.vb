' Dialog that renames a drilling-pattern drawing's three files (.dwg, .txt, .wmf) in the folder
' stored in the registry. Load takes the old name from the item selected in
' Bohrbild3D.ListeErstellen, TextChanged filters typed characters, and OK renames the files and
' reports success through DialogResult.
Imports System.Windows.Forms
Namespace ZendeRo_Win_25
Public Class Bohrbild3Dumbenennen
    Public Const Key = "3_BB"
    Dim aktuall As Boolean
    Dim EingabeAlt As String
    Private Sub BohrbildUmbenennen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Bohrbild-Zeichnung umbenennen"
        Hinweis.Text = "Neuen Zeichnungsnamen eingeben"
        Frage.Text = "Möchten Sie den Zeichnungsnamen umbenennen?"
        ' The old name is kept in EingabeAlt because the three source paths are built from it.
        Eingabe.Text = CStr(Bohrbild3D.ListeErstellen.SelectedItem)
        EingabeAlt = Eingabe.Text
        'Text anpassen
        OK_Button.Text = Sp.A(36) 'OK
        Cancel_Button.Text = Sp.A(37) 'Abbrechen
        ' Set last so the TextChanged fired by filling Eingabe above skips the filter.
        aktuall = True
    End Sub
    Private Sub ProjektVerwaltungUmbenennen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Fu.Anhalten(0.1)
        Eingabe.Focus()
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim Pfad = CStr(Reg.Lesen("Pfad", "BohrBild"))
        Dim NewVorhaben = Eingabe.Text
        Dim Schritt = 0
        Try
            ' Pfad must end with a separator. The new name is given without a folder, so the files
            ' stay in Pfad. A failure on txt or wmf renames the earlier files back.
            My.Computer.FileSystem.RenameFile(Pfad & EingabeAlt & ".dwg", NewVorhaben & ".dwg")
            Schritt = 1
            My.Computer.FileSystem.RenameFile(Pfad & EingabeAlt & ".txt", NewVorhaben & ".txt")
            Schritt = 2
            My.Computer.FileSystem.RenameFile(Pfad & EingabeAlt & ".wmf", NewVorhaben & ".wmf")
            ' OK is set only after all three renames succeed.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            Try
                ' Undo runs in reverse order of the renames, and only for steps that completed.
                If Schritt >= 2 Then My.Computer.FileSystem.RenameFile(Pfad & NewVorhaben & ".txt", EingabeAlt & ".txt")
                If Schritt >= 1 Then My.Computer.FileSystem.RenameFile(Pfad & NewVorhaben & ".dwg", EingabeAlt & ".dwg")
            Catch
            End Try
            MsgBox("Fehler beim Umbenennen eines Zeichnungsnamens" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, Text)
            DialogResult = DialogResult.Cancel
        End Try
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Das Dialogfeld abbrechen.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
    Private Sub Eingabe_TextChanged(sender As Object, e As EventArgs) Handles Eingabe.TextChanged
        ' Caret position taken before the text is replaced.
        Dim Index As Int16 = Eingabe.SelectionStart
        Dim txt = Eingabe.Text
        If aktuall Then
            txt = Fu.SonderZeichenEntfernenErsetzen(txt, "")
            ' A length change means characters were removed or replaced.
            If Not Eingabe.Text.Length = txt.Length Then
                Eingabe.Text = txt
                ' Assumes one character was removed: a caret at 5 after typing a removed character
                ' goes back to 4.
                Eingabe.SelectionStart = Index - 1
                Eingabe.SelectionLength = 0
            End If
        End If
    End Sub


End Class
End Namespace
