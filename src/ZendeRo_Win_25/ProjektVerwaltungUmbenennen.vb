' Dialog that renames either the directory selected in ProjektVerwaltung's L0 tree or the file
' selected in its L1 grid. The mode comes from registry value "UM1" under Key, read in both Load
' and the OK handler, so it must not change while the dialog is open. Load fills the captions and
' seeds the input with the current name. OK performs the rename and updates the tree and registry.
' Every edit is filtered through Fu.SonderZeichenEntfernenErsetzen.
Namespace ZendeRo_Win_25
Public Class ProjektVerwaltungUmbenennen

    Public Const Key = "V_OE"
    ''' <summary>
    ''' Stays False while Load seeds Eingabe, so the seeded name skips filtering.
    ''' </summary>
    Dim aktuall As Boolean
    Dim EingabeAlt As String

    Private Sub ProjektVerwaltungUmbenennen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Info.Text = ""

        ' For any value other than the three cases, the captions and Eingabe stay unset.
        Select Case Reg.Lesen(Key, "UM1").ToString

            Case "V1" 'L0
                Text = Sp.ZPv(116) 'Versionsverzeichnis umbenennen
                Hinweis.Text = Sp.ZPv(117) 'Es wird der Name aller Dateien geändert (*.dwg, *.wmf).
                Frage.Text = Sp.ZPv(118) 'Geben Sie bitte den neuen Namen ein:
                Eingabe.Text = ProjektVerwaltung.L0.SelectedNode.Text

            Case "V2" 'L0
                Text = Sp.ZPv(119) 'Unterverzeichnis umbenennen
                Hinweis.Text = Sp.ZPv(120) 'Es wird der Name des Verzeichnis geändert.
                Frage.Text = Sp.ZPv(121) 'Geben Sie bitte den neuen Namen ein:
                Eingabe.Text = ProjektVerwaltung.L0.SelectedNode.Text

            Case "D" 'L1
                Text = Sp.ZPv(122) 'Datei umbenennen
                Hinweis.Text = Sp.ZPv(123) 'Wenn die Datei erkannt wird, wird auch .wmf und .dwg umbenannt.
                Frage.Text = Sp.ZPv(124) 'Geben Sie bitte den neuen Namen ein:
                Eingabe.Text = ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_Dateinamen").Value

        End Select

        EingabeAlt = Eingabe.Text


        OK_Button.Text = "OK"
        Cancel_Button.Text = Sp.A(39) 'Abbrechen
        ' Seeding Eingabe fired TextChanged and showed OK, so it is hidden again here until the
        ' user edits.
        OK_Button.Visible = False
        aktuall = True

    End Sub

    Private Sub ProjektVerwaltungUmbenennen_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Selecting all lets the first keystroke replace the old name.
        Eingabe.SelectAll()
        Eingabe.Focus()

        Fu.Anhalten(0.1)

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click


        Dim Pfad = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis()

        Select Case Reg.Lesen(Key, "UM1").ToString
            Case "V1", "V2" 'L0
                Try
                    ' RenameDirectory takes only the new name, not a full path, so Eingabe must be
                    ' a bare name.
                    My.Computer.FileSystem.RenameDirectory(Pfad, Eingabe.Text)
                    With ProjektVerwaltung.L0.SelectedNode
                        .Text = Eingabe.Text
                        ' The node's full tree path plus a backslash becomes the stored current
                        ' project directory.
                        .Name = .FullPath & "\"
                        Reg.Schreiben(Key, "ProjektVerzeichnisAK", .Name)
                    End With
                    ProjektVerwaltung.EventVerzeichnisseSetzen()

                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()

                Catch ex As Exception
                    Info.Text = Sp.ZPv(55) 'Das Verzeichnis konnte nicht umbenannt werden.
                    TT.SetToolTip(Info, ex.Message)
                End Try

            Case "D" 'L1

                Try
                    Dim NewName = Eingabe.Text

                    ' For example, "C:\P\" plus "Plan1" gives "C:\P\Plan1", and "C:\P\Plan1.dwg"
                    ' becomes NewName.dwg; a missing extension is skipped, and the dialog still
                    ' closes with OK.
                    Pfad &= ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_DateiNamen").Value.ToString

                    If IO.File.Exists(Pfad & ".dwg") Then
                        My.Computer.FileSystem.RenameFile(Pfad & ".dwg", NewName & ".dwg")
                    End If
                    If IO.File.Exists(Pfad & ".wmf") Then
                        My.Computer.FileSystem.RenameFile(Pfad & ".wmf", NewName & ".wmf")
                    End If
                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                Catch ex As Exception

                    Info.Text = Sp.ZPv(56)
                    TT.SetToolTip(Info, ex.Message)
                End Try


        End Select

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel

        Reg.Schreiben(Key, "UM3", "")  'wird in L0 & L1 Contextmenü_opneing ausgewertet
        Close()
    End Sub

    Private Sub Eingabe_TextChanged(sender As Object, e As EventArgs) Handles Eingabe.TextChanged

        ' For example, typing a removed character with the caret at 4 leaves the caret at 5; after
        ' filtering it goes back to 4.
        Dim Pos = CShort(Eingabe.SelectionStart)
        Dim Temp As String = Eingabe.Text

        If aktuall Then
            Temp = Fu.SonderZeichenEntfernenErsetzen(Temp, "")

            If Eingabe.Text.Length <> Temp.Length Then
                Eingabe.Text = Temp
                Eingabe.SelectionStart = Math.Max(0, Pos - 1)
                Eingabe.SelectionLength = 0
            End If
        End If
        ' Any change shows OK, even one that filtering undid.
        OK_Button.Visible = True
    End Sub


End Class
End Namespace
