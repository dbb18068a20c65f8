' Shows a picture control (Bild) that the user zooms with the mouse wheel and drags with the
' mouse, inside a window whose position and size are stored under Key via Reg. Load applies
' defaults, restores the saved bounds, fits Bild to the window and only then sets aktuall. aktuall
' decides whether Move forwards to Fenster.Schieben. FormClosing writes the bounds back. The Info
' label shows red messages when a zoom limit is reached, centred like Bild.
Imports System.ComponentModel

Namespace ZendeRo_Win_25
Friend Class ZoomWmf
    ''' <summary>
    ''' While False, Move does not call Fenster.Schieben. It is False until Load finishes and is
    ''' cleared briefly during minimizing.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' Pointer position inside Bild at MouseDown. MouseMove shifts Bild by the difference, e.g.
    ''' pressed at (50,40) and moved to (60,45) moves Bild 10 right and 5 down, so the grabbed point
    ''' stays under the pointer.
    ''' </summary>
    Private BL(1) As Short
    Public Const Key As String = "ZF"
    Private Sub ZoomWmf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Defaults for the stored bounds, which are read back further down in Load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "W", 500)
        Reg.Vorgabe(Key, "H", 400)

        Text = Sp.Zoom(0) & Definitionen.Programm.Überschrift
        mnuTsZoomGrenzen.Text = Sp.Zoom(3)
        Visible = False
        ' Only with this option are the control box and the tooltips enabled.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True

            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

            TT.SetToolTip(Bild, Sp.Zoom(1) & vbNewLine & Sp.Zoom(2))
        Else
            ControlBox = False '"ohne Hilfe also auch ohne Kreuz und Zahnrad und Icon
            TT.Active = False
        End If
        Left = CInt(Reg.Lesen(Key, "L"))
        Top = CInt(Reg.Lesen(Key, "T"))
        Width = CInt(Reg.Lesen(Key, "W"))
        Height = CInt(Reg.Lesen(Key, "H"))
        mnuTS.Cursor = Cursors.Hand

        ZoomGrenzen()
        InfoTextAnzeigen("", 0)

        ' Set last, so the moves caused by setting Left and Top above do not reach
        ' Fenster.Schieben.
        aktuall = True
    End Sub
    Private Sub ZoomWmf_HelpButton_Clicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked
        HilfeDateiStart("zoomfenster.htm")
    End Sub
    Private Sub ZoomWMF_FormClosing(
            ByVal eventSender As System.Object,
            ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs)  Handles MyBase.FormClosing
        ' When minimized or maximized, RestoreBounds supplies the normal bounds, so the next start
        ' opens at normal size.
        Dim B As Rectangle = If(WindowState = FormWindowState.Normal, Bounds, RestoreBounds)
        Reg.Schreiben(Key, "L", B.Left)
        Reg.Schreiben(Key, "T", B.Top)
        Reg.Schreiben(Key, "W", B.Width)
        Reg.Schreiben(Key, "H", B.Height)
    End Sub
    Private Sub ZoomWmf_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object,  e As EventArgs) Handles ESC.Click
        ' A checked mnuTsFix blocks closing with ESC. The menu close item does not check it.
        If mnuTsFix.Checked = False Then Close()
    End Sub
    Private Sub ZoomWmf_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Centres on the form size with fixed offsets, e.g. Width 500 and Bild.Width 300 give Left
        ' = 250 - 150 - 8 = 92.
        Bild.Left = CInt(Width / 2 - Bild.Width / 2) - 8
        Bild.Top = CInt(Height / 2 - Bild.Height / 2) - 32
        Info.Left = CInt(Width / 2 - Info.Width / 2) - 8
        Info.Top = CInt(Height / 2 - Info.Height / 2) - 32
    End Sub
    Private Sub ZoomWmf_MouseWheel(sender As Object, e As MouseEventArgs) Handles Bild.MouseWheel
        ' Wheel down shrinks Bild by 10% and moves it by 10% of the pointer offset, keeping the
        ' point under the pointer in place: Width 400 becomes 360, and with e.X 200, Left grows by
        ' 20.
        If e.Delta < 0 Then
            ' Shrinking continues while either side is still above 100.
            If Bild.Width > 100 Or Bild.Height > 100 Then
                Bild.Width = CInt(Bild.Width - Bild.Width * 0.1)
                Bild.Height = CInt(Bild.Height - Bild.Height * 0.1)
                Bild.Left = CInt(Bild.Left + e.X * 0.1)
                Bild.Top = CInt(Bild.Top + e.Y * 0.1)
                InfoTextAnzeigen("", 0)
            Else
                InfoTextAnzeigen(Sp.Zoom(4), 1)
            End If
        Else
            ' Growing continues while either side is below 6000.
            If Bild.Width < 6000 Or Bild.Height < 6000 Then
                Bild.Width = CInt(Bild.Width + Bild.Width * 0.1)
                Bild.Height = CInt(Bild.Height + Bild.Height * 0.1)
                Bild.Left = CInt(Bild.Left - e.X * 0.1)
                Bild.Top = CInt(Bild.Top - e.Y * 0.1)
                InfoTextAnzeigen("", 0)
            Else
                InfoTextAnzeigen(Sp.Zoom(5), 1)
            End If
        End If
    End Sub

    Private Sub ZoomWmf_MouseDown(sender As Object, e As MouseEventArgs) Handles Bild.MouseDown
        Bild.Cursor = Cursors.Hand
        BL(0) = CShort(e.X)
        BL(1) = CShort(e.Y)
    End Sub
    Private Sub ZoomWmf_MouseUp(sender As Object, e As MouseEventArgs) Handles Bild.MouseUp
        Bild.Cursor = Cursors.Cross
    End Sub

    Private Sub Bild_MouseMove(sender As Object, e As MouseEventArgs) Handles Bild.MouseMove
        ' Only drags while a button is held.
        If e.Button <> MouseButtons.None Then
            Bild.Left += e.X - BL(0)
            Bild.Top += e.Y - BL(1)
        End If
    End Sub

    Private Sub mnuTsZoomGrenzen_Click(sender As Object, e As EventArgs) Handles mnuTsZoomGrenzen.Click
        ZoomGrenzen()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Cleared so that the Move raised by minimizing does not call Fenster.Schieben.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("zoomfenster.htm")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Puts Bild at the top left and fills the form minus fixed margins, e.g. a 500x400 form gives
    ''' 484x336.
    ''' </summary>
    Private Sub ZoomGrenzen()
        Bild.Top = 0
        Bild.Left = 0
        Bild.Width = Width - 16
        Bild.Height = Height - 64
        InfoTextAnzeigen("", 0)
        End Sub
    ''' <summary>
    ''' Farbe 0 means black and 1 means red; other values keep the colour. An empty Msg hides the
    ''' label without changing its text.
    ''' </summary>
    Private Sub InfoTextAnzeigen(Msg As String, Farbe As Short)
        Select Case Farbe
            Case 0
                Info.ForeColor = Color.Black
            Case 1
                Info.ForeColor = Color.Red
        End Select
        If Msg = "" Then
            Info.Visible = False
            Exit Sub
        End If
        Info.Visible = True
        Info.Text = Msg
        Info.Left = CInt(Width / 2 - Info.Width / 2) - 8
        Info.Top = CInt(Height / 2 - Info.Height / 2) - 32

    End Sub

    ''' <summary>
    ''' Handles mouse moves over both the form and Bild, passing whether the form holds the focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, Bild.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
