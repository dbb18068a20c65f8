' Sets up one panel of the Schweisszeichen form and keeps it in step with the registry and its
' sketch. SonstigeSchweissZeichenLaden gives registry defaults under Key, fills menu texts from
' Sp.Schw, shows the stored choices on the WahlCo, WahlCu, WahlDo and WahlDu buttons and fills the
' L0 to L5 lists while aktuall is held False. The change handlers write Eingabe_3, OP_3 and OP_4
' back through Reg.Schreiben only while aktuall is True, and the option handlers repaint
' SonstigesBild. The Paint handler draws the sketch and also sets which inputs are visible, so
' visibility changes only when the picture is repainted.
Namespace ZendeRo_Win_25
Partial Friend Class Schweisszeichen
    Inherits System.Windows.Forms.Form


    Private Sub SonstigeSchweissZeichenLaden()
        ' The caller's aktuall value is saved here so it can be put back after the lists are
        ' filled, instead of being forced to True.
        Dim Merk_Aktuell As Boolean = aktuall


        ' These keys get defaults before the Reg.Lesen calls further down read them.
        Reg.Vorgabe(Key, "WahlCu", 0)
        Reg.Vorgabe(Key, "WahlCo", 0)
        Reg.Vorgabe(Key, "WahlDu", 0)
        Reg.Vorgabe(Key, "WahlDo", 0)
        Reg.Vorgabe(Key, "L0", "2,5")
        Reg.Vorgabe(Key, "L1", "")
        Reg.Vorgabe(Key, "L2", "")
        Reg.Vorgabe(Key, "L3", "2,5")
        Reg.Vorgabe(Key, "L4", "")
        Reg.Vorgabe(Key, "L5", "")
        Reg.Vorgabe(Key, "EIN_3", "DIN....")
        Reg.Vorgabe(Key, "OP3", 0)
        Reg.Vorgabe(Key, "OP4", 0)

        ' The upper C items take Sp.Schw entries 8, 11, 10, 9, 12 in that order, whereas the D
        ' items below take 8 to 12 in sequence.
        WahlCo0.Text = Sp.Schw(8)
        WahlCo1.Text = Sp.Schw(11)
        WahlCo2.Text = Sp.Schw(10)
        WahlCo3.Text = Sp.Schw(9)
        WahlCo4.Text = Sp.Schw(12)
        WahlCu0.Text = Sp.Schw(13)
        WahlCu1.Text = Sp.Schw(14)
        WahlCu2.Text = Sp.Schw(15)
        WahlCu3.Text = Sp.Schw(16)
        WahlCu4.Text = Sp.Schw(17)
        WahlCu5.Text = Sp.Schw(18)

        WahlDo0.Text = Sp.Schw(8)
        WahlDo1.Text = Sp.Schw(9)
        WahlDo2.Text = Sp.Schw(10)
        WahlDo3.Text = Sp.Schw(11)
        WahlDo4.Text = Sp.Schw(12)
        WahlDu0.Text = Sp.Schw(13)
        WahlDu1.Text = Sp.Schw(14)
        WahlDu2.Text = Sp.Schw(15)
        WahlDu3.Text = Sp.Schw(16)
        WahlDu4.Text = Sp.Schw(17)

        WahlDu5.Text = Sp.Schw(18)


        OP_1.Text = Sp.Schw(1)
        OP_2.Text = Sp.Schw(20)
        OP_3.Text = Sp.Schw(22)
        OP_4.Text = Sp.Schw(23)


        WahlAktive(Reg.Lesen(Key, "Wahl"))

        W.Cursor = Cursors.Hand
        WahlC.Cursor = Cursors.Hand


        ' The stored index picks which menu item's image and text the button shows; a value
        ' outside 0 to 4 matches no case and leaves the button as it was.
        Select Case Reg.Lesen(Key, "WahlCo")
            Case 0
                WahlCo.Image = WahlCo0.Image
                WahlCo.ToolTipText = WahlCo0.Text
            Case 1
                WahlCo.Image = WahlCo1.Image
                WahlCo.ToolTipText = WahlCo1.Text
            Case 2
                WahlCo.Image = WahlCo2.Image
                WahlCo.ToolTipText = WahlCo2.Text
            Case 3
                WahlCo.Image = WahlCo3.Image
                WahlCo.ToolTipText = WahlCo3.Text
            Case 4
                WahlCo.Image = WahlCo4.Image
                WahlCo.ToolTipText = WahlCo4.Text
        End Select

        ' The lower menus have a sixth entry, so index 5 is accepted here and for WahlDu, but not
        ' for WahlCo or WahlDo.
        Select Case Reg.Lesen(Key, "WahlCu")
            Case 0
                WahlCu.Image = WahlCu0.Image
                WahlCu.ToolTipText = WahlCu0.Text
            Case 1
                WahlCu.Image = WahlCu1.Image
                WahlCu.ToolTipText = WahlCu1.Text
            Case 2
                WahlCu.Image = WahlCu2.Image
                WahlCu.ToolTipText = WahlCu2.Text
            Case 3
                WahlCu.Image = WahlCu3.Image
                WahlCu.ToolTipText = WahlCu3.Text
            Case 4
                WahlCu.Image = WahlCu4.Image
                WahlCu.ToolTipText = WahlCu4.Text
            Case 5
                WahlCu.Image = WahlCu5.Image
                WahlCu.ToolTipText = WahlCu5.Text
        End Select

        WahlD.Cursor = Cursors.Hand

        Select Case Reg.Lesen(Key, "WahlDo")
            Case 0
                WahlDo.Image = WahlDo0.Image
                WahlDo.ToolTipText = WahlDo0.Text
            Case 1
                WahlDo.Image = WahlDo1.Image
                WahlDo.ToolTipText = WahlDo1.Text
            Case 2
                WahlDo.Image = WahlDo2.Image
                WahlDo.ToolTipText = WahlDo2.Text
            Case 3
                WahlDo.Image = WahlDo3.Image
                WahlDo.ToolTipText = WahlDo3.Text
            Case 4
                WahlDo.Image = WahlDo4.Image
                WahlDo.ToolTipText = WahlDo4.Text
        End Select

        Select Case Reg.Lesen(Key, "WahlDu")
            Case 0
                WahlDu.Image = WahlDu0.Image
                WahlDu.ToolTipText = WahlDu0.Text
            Case 1
                WahlDu.Image = WahlDu1.Image
                WahlDu.ToolTipText = WahlDu1.Text
            Case 2
                WahlDu.Image = WahlDu2.Image
                WahlDu.ToolTipText = WahlDu2.Text
            Case 3
                WahlDu.Image = WahlDu3.Image
                WahlDu.ToolTipText = WahlDu3.Text
            Case 4
                WahlDu.Image = WahlDu4.Image
                WahlDu.ToolTipText = WahlDu4.Text
            Case 5
                WahlDu.Image = WahlDu5.Image
                WahlDu.ToolTipText = WahlDu5.Text


        End Select


        ' Each list is passed as one pipe-separated string, and the same string fills the matching
        ' upper and lower box.
        Dim HL As String = "1|1,5|2|2,5|3|3,5|4|5|6|7|8|9|10"

        ' While aktuall is False, handlers that test it, like those below, return without writing,
        ' so filling the lists does not overwrite stored values.
        aktuall = False

        ListeTextEinlesen(HL, L0)
        L0.Text = Reg.Lesen(Key, "L0")
        ListeTextEinlesen(HL, L3)
        L3.Text = Reg.Lesen(Key, "L3")

        HL = "5x10|10x10|15x10|5x20|10x20|15x20|5x10(10)|10x10(10)|15x10(10)|5x20(10)|10x20(20)|15x20(20)"

        ListeTextEinlesen(HL, L1)
        L1.Text = Reg.Lesen(Key, "L1")
        ListeTextEinlesen(HL, L4)
        L4.Text = Reg.Lesen(Key, "L4")

        HL = "(5)|(10)|(15)|(20)|(25)|(30)|(35)|(40)|(50)|(55)|(60)|(65)|(70)|(75)|(80)|(85)|(90)"

        ListeTextEinlesen(HL, L2)
        L2.Text = Reg.Lesen(Key, "L2")


        ListeTextEinlesen(HL, L5)
        L5.Text = Reg.Lesen(Key, "L5")

        ' From here on aktuall has its old value again. If it is True, the next three assignments
        ' fire their handlers, which write back the values just read, and the OP handlers also
        ' repaint the sketch.
        aktuall = Merk_Aktuell


        Eingabe_3.Text = Reg.Lesen(Key, "Ein_3")

        ' The stored value is assigned straight to Checked and is converted implicitly to Boolean.
        OP_3.Checked = Reg.Lesen(Key, "OP3")
        OP_4.Checked = Reg.Lesen(Key, "OP4")

    End Sub

    Private Sub Eingabe_3_TextChanged(sender As Object, e As EventArgs) Handles Eingabe_3.TextChanged

        If Not aktuall Then Return
        ' No repaint is needed because the sketch never draws this text.
        Reg.Schreiben(Key, "EIN_3", Eingabe_3.Text)

    End Sub

    Private Sub OP_3_CheckedChanged(sender As Object, e As EventArgs) Handles OP_3.CheckedChanged
        If Not aktuall Then Return

        Reg.Schreiben(Key, "OP3", OP_3.Checked)
        ' The repaint is what updates the visibility of L0 to L5, WahlC and WahlD, because only
        ' the Paint handler sets it.
        SonstigesBild.Refresh()
    End Sub

    Private Sub OP_4_CheckedChanged(sender As Object, e As EventArgs) Handles OP_4.CheckedChanged
        If Not aktuall Then Return
        Reg.Schreiben(Key, "OP4", OP_4.Checked)
        SonstigesBild.Refresh()
    End Sub

    Private Sub Bild1_Paint(sender As Object, e As PaintEventArgs) Handles SonstigesBild.Paint

        ' T1 is cleared on every paint, so the visibility below depends only on the current
        ' options and texts.
        T1(0) = False
        T1(1) = False
        T1(2) = False
        T1(3) = False
        T1(4) = False
        T1(5) = False

        Dim myPen1 As Pen = New Pen(Color.Black, 1)
        Dim myPen2 As Pen = New Pen(Color.Black, 1)
        myPen2.DashStyle = Drawing2D.DashStyle.Custom
        myPen2.DashPattern = New Single() {10, 5}
        ' Brushes.Black is a shared framework brush, so only the two pens are disposed at the end.
        Dim myfillBrush As Brush = Brushes.Black


        Dim B, H As Single

        B = 350
        H = 133

        ' With B = 350 and H = 133, the main line goes from (5, 133) to point2 = (33, 66).
        ' Converting 33.25 and 66.5 to Integer rounds to even. The line then runs right to point3
        ' = (280, 66).
        Dim point1 As Point = New Point(5, H)
        Dim point2 As Point = New Point(H / 4, H / 2)
        Dim point3 As Point = New Point(B - 70, point2.Y)
        Dim point4 As Point = New Point(point3.X + 15, point2.Y - 15)
        Dim point5 As Point = New Point(point4.X, point2.Y + 15)

        ' The coordinates 117.9 and 121.3 round to 118 and 121. Together with point1 they form the
        ' small filled triangle at the lower-left end of the line.
        Dim point11 As Point = New Point(8, H - 15.1)
        Dim point12 As Point = New Point(15, H - 11.7)

        Dim point21 As Point = New Point(point2.X, point2.Y - 50)
        Dim point22 As Point = New Point(point2.X + 20, point2.Y - 40)
        Dim point23 As Point = New Point(point2.X, point2.Y - 30)
        Dim point31 As Point = New Point(point2.X + 10, point2.Y - 10)
        Dim point41 As Point = New Point(point3.X - 10, point3.Y - 10)
        Dim point32 As Point = New Point(point2.X + 10, point2.Y + 10)
        Dim point42 As Point = New Point(point3.X - 10, point3.Y + 10)

        ' The four points from (208, 36) to (223, 96) give the Z-shaped stroke that is drawn only
        ' when both sides are fully filled in.
        Dim point51 As Point = New Point(point2.X + 175, point2.Y - 30)
        Dim point52 As Point = New Point(point51.X + 15, point51.Y)
        Dim point53 As Point = New Point(point51.X, point2.Y + 30)
        Dim point54 As Point = New Point(point52.X, point53.Y)

        Dim pointsG As PointF()
        Dim pointsD As PointF()


        ReDim pointsG(2)
        ' Each Point widens implicitly to PointF in these arrays.
        pointsG(0) = point21
        pointsG(1) = point22
        pointsG(2) = point23

        ReDim pointsD(2)
        pointsD(0) = point1
        pointsD(1) = point11
        pointsD(2) = point12

        e.Graphics.FillPolygon(myfillBrush, pointsD)

        e.Graphics.DrawLine(myPen1, point1, point2)
        e.Graphics.DrawLine(myPen1, point2, point3)

        ' A circle of radius 10 centred on point2.
        If OP_1.Checked Then e.Graphics.DrawEllipse(myPen1, point2.X() - 10, point2.Y() - 10, 20, 20)

        If OP_2.Checked Then
            e.Graphics.DrawLine(myPen1, point2, point21)
            e.Graphics.FillPolygon(myfillBrush, pointsG)
        End If

        ' When OP_3 is set, the upper side is drawn dashed and all its inputs stay hidden.
        ' Otherwise each box appears only once the one before it has text. Example: L0 = "2,5" and
        ' L1 = "5x10" with OP_4 set shows L0, WahlC and L1, but hides L2.
        If OP_3.Checked Then
            e.Graphics.DrawLine(myPen2, point31, point41)
        Else
            T1(0) = True  'L0
            If Not L0.Text = "" Then
                T1(1) = True  'WahlC
                If Not L1.Text = "" Then
                    T1(2) = True 'L1
                End If
                If OP_4.Checked Then T1(2) = False
            End If
        End If
        L0.Visible = T1(0)
        L1.Visible = T1(1)
        L2.Visible = T1(2)
        WahlC.Visible = T1(1)

        ' The lower side mirrors the upper one: OP_4 draws it dashed, and an OP_3 check here hides
        ' L5.
        If OP_4.Checked Then
            e.Graphics.DrawLine(myPen2, point32, point42)
        Else
            T1(3) = True
            If Not L3.Text = "" Then
                T1(4) = True
                If Not L4.Text = "" Then
                    T1(5) = True
                End If
                If OP_3.Checked Then T1(5) = False
            End If
        End If

        L3.Visible = T1(3)
        L4.Visible = T1(4)
        L5.Visible = T1(5)
        WahlD.Visible = T1(4)

        ' The Z stroke needs neither option set, all six flags True, and text in both L2 and L5.
        If Not OP_3.Checked And Not OP_4.Checked And T1(0) And T1(1) And T1(2) And T1(3) And T1(4) And T1(5) _
                                                    And Not L2.Text = "" And Not L5.Text = "" Then

            e.Graphics.DrawLine(myPen1, point51, point52)
            e.Graphics.DrawLine(myPen1, point52, point53)
            e.Graphics.DrawLine(myPen1, point53, point54)

        End If


        ' When OP_5 is checked, Eingabe_3 is shown and two lines fork from point3 to (295, 51) and
        ' (295, 81). Otherwise the box is hidden and the right end has no fork.
        Select Case True
            Case OP_5.Checked
                Eingabe_3.Visible = True
                e.Graphics.DrawLine(myPen1, point3, point4)
                e.Graphics.DrawLine(myPen1, point3, point5)

            Case Else

                Eingabe_3.Visible = False

        End Select

        myPen1.Dispose()
        myPen2.Dispose()


    End Sub

End Class
End Namespace
