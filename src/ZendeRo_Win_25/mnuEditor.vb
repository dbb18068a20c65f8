' Edits the text file of TaEm's active menu entry in a rich text box, saves it back and reloads
' TaEm's data, and can also create a new menu file from a template in the same folder. The Enabled
' state of mnuSichern acts as the unsaved-changes flag: TextChanged sets it, a successful
' DateiSichern clears it, and closing or creating a new file asks to save while it is set. Aktuall
' gates both that flag and the writing of window state and bounds to Reg, so it is false during
' Load and while the text is reformatted in code. Textformatieren rewrites the box's RTF to colour
' the entries, then TabSetzen applies the tab width chosen by TabStufe.
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Namespace ZendeRo_Win_25
Public Class mnuEditor
    ''' <summary>
    ''' Reg key under which this window's state and bounds (WS, T, L, W, H) are stored.
    ''' </summary>
    Public Const Key As String = "P_TE_E"
    Dim AktuellerBereich As Short
    Public Aktuall As Boolean
    ''' <summary>
    ''' Tab width level, kept between 0 and 5 by the tab buttons; TabSetzen turns it into a single
    ''' tab stop of 100 to 600.
    ''' </summary>
    Dim TabStufe As Short

    Private Sub mnuEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These Reg.Vorgabe calls run before the Reg.Lesen calls below, which read the same five
        ' entries under Key.
        Reg.Vorgabe(Key, "WS", 0)
        Reg.Vorgabe(Key, "T", 5)
        Reg.Vorgabe(Key, "L", 5)
        Reg.Vorgabe(Key, "W", 1000)
        Reg.Vorgabe(Key, "H", 750)

        Dim mnuPfad As String

        mnuPfad = TaEm.Menü.Datei(TaEm.Menü.aktiv).TextPfad
        Text = Sp.Te(48) & "  -   " & mnuPfad
        ' Aktuall is still False here, so the TextChanged raised by this assignment does not
        ' enable mnuSichern.
        EditText.Text = File.ReadAllText(mnuPfad, Encoding.Default)

        Visible = False
        ' The O_EI/mTT setting decides both whether the control box is shown and whether the
        ' toolbar items get tooltips.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            MnuNeu.ToolTipText = Sp.Te(66)
            MnuDateinamen.ToolTipText = Sp.Te(67)
            MnuSuchText.ToolTipText = Sp.Te(55)
            MnuWeiterSuchen.ToolTipText = Sp.Te(56)
            mnuSichern.ToolTipText = Sp.Te(49)
            mnuFormat.ToolTipText = Sp.Te(50)
            mnuTabPlus.ToolTipText = Sp.Te(51)
            mnuTabMinus.ToolTipText = Sp.Te(52)
        Else
            ControlBox = False
        End If
        mnuTS.Cursor = Cursors.Hand

        ' Setting these bounds raises Move and Resize, but they write nothing back while Aktuall
        ' is False.
        Top = Reg.Lesen(Key, "T")
        Left = Reg.Lesen(Key, "L")
        Width = Reg.Lesen(Key, "W")
        Height = Reg.Lesen(Key, "H")

        ' WS is stored as CInt(WindowState), so the number read here converts straight back to the
        ' window state.
        WindowState = Reg.Lesen(Key, "WS")


        TopMost = TaEm.TopMost

        mnuSichern.Enabled = False
        MnuDateinamen.Text = TaEm.Menü.Datei(TaEm.Menü.aktiv).Namen
        ' Set last, so that none of the setup above counts as an edit or as a user move of the
        ' window.
        Aktuall = True
    End Sub


    Private Sub mnuEditor_Move(sender As Object, e As EventArgs) Handles MyBase.Move

        If Aktuall = True Then
            ' Bounds are stored only in the normal state, so a maximized or minimized size never
            ' replaces the restore position.
            If WindowState = FormWindowState.Normal Then
                Reg.Schreiben(Key, "L", Left)
                Reg.Schreiben(Key, "T", Top)
            End If
            Reg.Schreiben(Key, "WS", CInt(WindowState))
        End If

        ' Fenster.Schieben is called only once loading has finished.
        If Aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub mnuEditor_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        If Aktuall = True Then
            If WindowState = FormWindowState.Normal Then
                Reg.Schreiben(Key, "W", Width)
                Reg.Schreiben(Key, "H", Height)
            End If
            Reg.Schreiben(Key, "WS", CInt(WindowState))
        End If
    End Sub

    Private Sub mnuEditor_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked
        Fu.HilfeDateiStart("te-editor.html")
    End Sub

    Private Sub mnuEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' An enabled mnuSichern means unsaved edits; MsgBox returns 2 for Cancel, 6 for Yes and 7
        ' for No.
        If mnuSichern.Enabled Then
            Select Case MsgBox(Sp.Te(53),
                               vbQuestion + vbYesNoCancel, Sp.Te(0) & "  -  " & Sp.Te(48))
                Case 2
                    e.Cancel = True
                Case 6
                    DateiSichern()
                    ' DateiSichern leaves mnuSichern enabled when writing fails, so the form stays
                    ' open instead of dropping the edits.
                    e.Cancel = mnuSichern.Enabled
                    If Not e.Cancel Then TaEm.EditMenü(True)
                Case 7
                    e.Cancel = False
                    TaEm.EditMenü(True)
            End Select
        Else
            e.Cancel = False
            TaEm.EditMenü(True)
        End If
    End Sub
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While mnuTsFix is checked, ESC does not close the window.
        If mnuTsFix.Checked = False Then Close()
    End Sub

    Private Sub EditText_TextChanged(sender As Object, e As EventArgs) Handles EditText.TextChanged
        ' Only edits made after loading, and outside the tab and format routines, mark the text as
        ' unsaved.
        If Aktuall Then mnuSichern.Enabled = True
    End Sub

    Private Sub MnuNeu_Click(sender As Object, e As EventArgs) Handles MnuNeu.Click
        Dim X As Short
        Dim mnuPfad As String = TaEm.Menü.Datei(TaEm.Menü.aktiv).TextPfad
        ' Template for a new menu file, made from Sp texts, today's short date and placeholder
        ' lines whose first lines start with "☻☻☻".
        Dim Dateiinhalt As String = Sp.Te(62) & vbNewLine & vbNewLine & Sp.Te(63) & " " & Date.Now.ToShortDateString &
            vbNewLine & Sp.Te(64) & " ??.??.????" & vbNewLine & Sp.Te(71) & " ??.??.????" & vbNewLine & vbNewLine &
            "☻☻☻" & MnuDateinamen.Text & " |? Text2;    ?;?;   0;0;0;0" & vbNewLine &
            "☻☻☻ ? Text1 | ? Text2;  ?;? ;?;?; ?;?" & vbNewLine & Sp.Te(65) & vbTab & " ? Text1| ? Text2" &
            vbNewLine & Sp.Te(65) & "...."
        Dim mnuDateiname As String = MnuDateinamen.Text
        Try
            ' An empty name in MnuDateinamen leads to message Sp.Te(58) and nothing is written.
            If mnuDateiname.Length <> 0 Then
                ' The new menu goes into the folder of the menu shown, e.g. "C:\M\a.MNU" gives
                ' "C:\M\Neu1.MNU".
                mnuPfad = Path.Combine(Path.GetDirectoryName(mnuPfad), mnuDateiname & ".MNU")
                ' An existing file is never overwritten; message Sp.Te(57) is shown instead.
                If Not File.Exists(mnuPfad) Then
                    If mnuSichern.Enabled Then
                        Select Case MsgBox(Sp.Te(53),
                                           vbQuestion + vbYesNoCancel, Sp.Te(0) & "  -  " & Sp.Te(48))
                            Case 2
                                Exit Sub
                            Case 6
                                DateiSichern()
                                ' If saving the current edits failed, the new file is not created.
                                If mnuSichern.Enabled Then Exit Sub
                        End Select
                    End If
                    ' The new name is stored in Reg and the data reloaded, so the loop below can
                    ' find the new entry's index and make it active.
                    File.WriteAllText(mnuPfad, Dateiinhalt, Encoding.UTF8)
                    Reg.Schreiben("TaEm", "MENUNamen", mnuDateiname)
                    TaEm.DatenEinlesen()
                    ' When no entry with that name is found, aktiv keeps its previous value.
                    For X = 0 To TaEm.Menü.Anzahl - 1
                        If TaEm.Menü.Datei(X).Namen = mnuDateiname Then
                            TaEm.Menü.aktiv = X
                            Exit For
                        End If
                    Next
                    Text = Sp.Te(48) & "  -   " & mnuPfad
                    EditText.Clear()
                    ' Aktuall is True here, so this assignment raises TextChanged and enables
                    ' mnuSichern.
                    EditText.Text = Dateiinhalt
                    TaEm.B.Refresh()
                Else
                    MsgBox(Sp.Te(57))
                End If
            Else
                MsgBox(Sp.Te(58))
            End If
        Catch ex As Exception
            MsgBox(Sp.Te(59) & vbNewLine & ex.Message)
        End Try

    End Sub

    Private Sub mnuSichern_Click(sender As Object, e As EventArgs) Handles mnuSichern.Click
        DateiSichern()
    End Sub

    Private Sub mnuAktuall_Click(sender As Object, e As EventArgs) Handles mnuFormat.Click
        ' Aktuall is cleared so that text changes made while reformatting do not enable
        ' mnuSichern.
        Aktuall = False
        Textformatieren()
        Aktuall = True
    End Sub
    Private Sub mnuTabMinus_Click(sender As Object, e As EventArgs) Handles mnuTabMinus.Click
        Aktuall = False
        ' TabSetzen selects all the text and then selects nothing, so the caret is saved here and
        ' restored afterwards.
        Dim SStart As Integer = EditText.SelectionStart
        TabStufe -= 1
        If TabStufe <= 0 Then TabStufe = 0
        TabSetzen()
        EditText.SelectionStart = SStart
        EditText.Focus()
        Aktuall = True
    End Sub
    Private Sub mnuTabPlus_Click(sender As Object, e As EventArgs) Handles mnuTabPlus.Click
        Aktuall = False
        Dim SStart As Integer = EditText.SelectionStart
        TabStufe += 1
        If TabStufe > 5 Then TabStufe = 5
        TabSetzen()
        EditText.SelectionStart = SStart
        EditText.Focus()
        Aktuall = True
    End Sub

    Private Sub MnuSuchText_Click(sender As Object, e As EventArgs) Handles MnuSuchText.TextChanged
        If Aktuall Then
            ' The search ignores case by upper-casing both texts; InStr is 1-based and returns 0
            ' when nothing is found.
            If InStr(EditText.Text.ToUpper, MnuSuchText.Text.ToUpper) = 0 Then
                EditText.SelectionStart = 0
                EditText.SelectionLength = 0
                MnuSuchText.BackColor = Color.LightPink
            Else
                ' E.g. text "abc" and search "B": InStr gives 2, so the selection starts at 1 with
                ' length 1.
                EditText.SelectionStart = InStr(EditText.Text.ToUpper, MnuSuchText.Text.ToUpper) - 1
                EditText.SelectionLength = MnuSuchText.Text.Length
                EditText.ScrollToCaret()
                ' An empty search text gives InStr 1 and a selection of length 0, so the box turns
                ' white instead of green.
                If EditText.SelectionLength = 0 Then
                    MnuSuchText.BackColor = Color.White
                Else
                    MnuSuchText.BackColor = Color.LightGreen
                End If
            End If
        End If
    End Sub

    Private Sub MnuWeiterSuchen_Click(sender As Object, e As EventArgs) Handles MnuWeiterSuchen.Click
        Try
            ' SelectionStart + 2 is the 1-based position one character after the current match
            ' start, e.g. a match at 4 searches from 6; with no further match InStr gives 0, the
            ' start becomes -1 and the assignment throws, which leads to the message below.
            EditText.SelectionStart = InStr(EditText.SelectionStart + 2, EditText.Text.ToUpper, MnuSuchText.Text.ToUpper) - 1
            EditText.SelectionLength = MnuSuchText.Text.Length
            EditText.ScrollToCaret()
            EditText.Refresh()
        Catch ex As Exception
            ' Answering Yes moves the caret to the start, so the next search begins from the top.
            If MsgBox(Sp.Te(60) & vbNewLine & vbNewLine & Sp.Te(61), vbQuestion + vbYesNo, Text) = vbYes Then
                EditText.SelectionStart = 0
                EditText.SelectionLength = 0
            End If
        End Try
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("te-editor.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub DateiSichern()
        Dim mnuPfad As String
        Dim mnuInhalt As String
        Dim Zeichen As String
        Try
            mnuPfad = TaEm.Menü.Datei(TaEm.Menü.aktiv).TextPfad
            mnuInhalt = ""
            Zeichen = ""
            ' Each lone line feed the box holds is written as CR LF; all other characters are
            ' copied unchanged.
            For x As Integer = 0 To EditText.Text.Length - 1
                Zeichen = EditText.Text.Substring(x, 1)
                If Zeichen = vbLf Then
                    mnuInhalt = mnuInhalt & vbNewLine
                Else
                    mnuInhalt = mnuInhalt & Zeichen
                End If
            Next
            ' The text is saved as UTF-16, and TaEm's data are reloaded from disk afterwards.
            File.WriteAllText(mnuPfad, mnuInhalt, Encoding.Unicode)
            TaEm.DatenEinlesen()
            ' Reached only if writing and reloading succeeded; callers check mnuSichern.Enabled to
            ' see whether saving failed.
            mnuSichern.Enabled = False
        Catch ex As Exception
            MsgBox(Sp.Te(40))
        End Try
    End Sub

    Private Sub Textformatieren()

        Dim Aufteilen1 As Boolean
        Dim Aufteilen2 As Boolean
        Dim Aufteilen3 As Boolean
        Dim Einsatz As Boolean

        Dim Anfang As Integer = EditText.SelectionStart

        Dim RTF1 As String
        ' Setting the plain text again drops all earlier formatting, so the RTF read next is plain
        ' and the patterns below match it.
        Dim Textinhalt As String = EditText.Text
        EditText.ResetText()
        EditText.Text = Textinhalt
        EditText.Refresh()
        RTF1 = EditText.Rtf
        Dim RTF2 As String = ""
        Dim RTFL As String


        Dim ZeilenL As String
        Dim Schlüsselwert As String
        Dim RTFStelle As Integer


        RTFL = EditText.Rtf.Length

        Aufteilen1 = False
        Aufteilen2 = False
        Aufteilen3 = False
        Einsatz = True
        ' Input is blocked while the RTF is rebuilt character by character.
        EditText.Enabled = False

        For RTFStelle = 0 To RTFL - 1
            ZeilenL = RTF1.Substring(RTFStelle, 1)
            Select Case ZeilenL
                Case "}"
                    ' At the first "}}" a colour table is added: 1 grey, 2 blue, 3 dark red and 4
                    ' green; \cf1 makes grey the default colour of the text that follows.
                    If RTF1.Substring(RTFStelle, 2) = "}}" Then
                        RTF2 = RTF2 & "}}" & vbLf &
                                "{\colortbl ;\red150\green150\blue150;\red0\green0\blue255;\red150\green0\blue0;\red0\green150\blue0;}" &
                                "\cf1 "
                        RTFStelle += 1
                    Else
                        RTF2 = RTF2 & ZeilenL
                    End If
                Case "\"
                    Try
                        Schlüsselwert = RTF1.Substring(RTFStelle, 16)
                        If RTF1.Substring(RTFStelle, 16) = "\par" & vbNewLine & "\f1\u9787?" Then
                            If Einsatz Then
                                RTF2 = RTF2 & "\par" & vbNewLine & "\cf4 \u9787?\u9787?\u9787?\b "
                                Einsatz = False
                            Else
                                RTF2 = RTF2 & "\par" & vbNewLine & "\cf3 \u9787?\u9787?\u9787?\b "
                            End If
                            ' With the loop step this skips 30 characters from the start of the
                            ' match.
                            RTFStelle += 29
                            Aufteilen2 = True
                            Aufteilen1 = True
                        ElseIf (RTF1.Substring(RTFStelle, 4) = "\par") And Aufteilen1 Then
                            If Aufteilen2 And Aufteilen1 Then
                                RTF2 = RTF2 & "\b0 \cf0 "
                                Aufteilen2 = False
                            End If
                            Aufteilen3 = True
                            RTF2 = RTF2 & "\par" & vbNewLine & "\b \cf2"
                            RTFStelle += 3
                        ElseIf RTF1.Substring(RTFStelle, 4) = "\tab" And Aufteilen1 Then
                            If Aufteilen3 Then
                                RTF2 = RTF2 & "\b0 \cf0 \tab"
                                RTFStelle += 3
                                Aufteilen3 = False
                            Else
                                RTF2 = RTF2 & ZeilenL
                            End If
                        Else
                            RTF2 = RTF2 & ZeilenL
                        End If
                    Catch ex As Exception
                        ' Fewer than 16 characters left make Substring throw, and the backslash is
                        ' then copied as it is.
                        RTF2 = RTF2 & ZeilenL
                    End Try
                Case "|"
                    ' On a heading line "|" is set at \fs40 (20 pt) in font 1, elsewhere bold at
                    ' \fs25; both return to \f0\fs20 (10 pt).
                    If Aufteilen2 Then RTF2 = RTF2 _
                        & "\f1\fs40 " & ZeilenL & "\f0\fs20 " _
                    Else RTF2 = RTF2 _
                        & "\b \f1\fs25 " & ZeilenL & "\f0\fs20\b0 "
                Case Else
                    RTF2 = RTF2 & ZeilenL
            End Select
        Next

        EditText.Rtf = RTF2

        ' The tab stop is applied again because setting the RTF replaces the paragraph formatting.
        TabSetzen()
        EditText.SelectionStart = Anfang
        EditText.Enabled = True
        EditText.Focus()
    End Sub

    Private Sub TabSetzen()

        EditText.SelectAll()
        ' A TabStufe outside 0 to 5 matches no case and leaves the tabs unchanged.
        Select Case TabStufe
            Case 0
                EditText.SelectionTabs = {100}
            Case 1
                EditText.SelectionTabs = {200}
            Case 2
                EditText.SelectionTabs = {300}
            Case 3
                EditText.SelectionTabs = {400}
            Case 4
                EditText.SelectionTabs = {500}
            Case 5
                EditText.SelectionTabs = {600}
        End Select
        ' Clears the select-all, leaving the caret at the start.
        EditText.Select(0, 0)
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, mnuSichern.MouseMove, mnuFormat.MouseMove,
                                                                          mnuTabPlus.MouseMove, mnuTabMinus.MouseMove,
                                                                          MnuWeiterSuchen.MouseMove, MnuSuchText.MouseMove, MnuNeu.MouseMove, MnuDateinamen.MouseMove,
                                                                          mnuTsHilf.MouseMove,
                                                                          mnuTsAus.MouseMove, EditText.MouseMove

        ' Any mouse movement over the toolbar items or the text passes this form and whether focus
        ' is inside it to Fenster.InVordergrund.
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
