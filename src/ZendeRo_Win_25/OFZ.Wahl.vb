' Keeps the form's option strips in step with values stored through Reg under Key, and draws a
' small schematic preview in GenBild from those same values. Each strip's ItemClicked handler
' writes the clicked item's Tag to its own value and then calls the matching AK routine, which
' reads the value back and sets the check marks from it. The Wahl value is a single pipe-separated
' string of flags split into groups 0-7, 8-9 and 10-12; a click clears its group and sets one
' flag. Double-clicking any strip calls OK(0), and the GenEin inputs only write while aktuall is
' true.
Imports System.Threading.Thread
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Renci.SshNet
Imports Excel = Microsoft.Office.Interop.Excel


Namespace ZendeRo_Win_25
Partial Friend Class OFZ
    Inherits System.Windows.Forms.Form

#Region "AK aufbauen für Tabs, Optionen, Earth ..."

    ''' <summary>
    ''' Gives every tab its even image index first, then switches the tab named by the stored TAB
    ''' value to the next odd index. A stored value outside 0-4 matches no case, so all tabs keep
    ''' their even images and the options stay enabled.
    ''' </summary>
    Private Sub TabAK()
        Tab1.ImageIndex = 0
        Tab2.ImageIndex = 2
        Tab3.ImageIndex = 4
        Tab4.ImageIndex = 6
        Tab5.ImageIndex = 8

        ' Stays True unless TAB is 3, the fourth tab; only then does the code below disable the
        ' first ten function items, Wahl_1_0 to Wahl_2_1.
        Dim xTab As Boolean = True
        Select Case Reg.Lesen(Key, "TAB")

            Case 0 : Tab1.ImageIndex = 1
            Case 1 : Tab2.ImageIndex = 3
            Case 2 : Tab3.ImageIndex = 5
            Case 3 : Tab4.ImageIndex = 7 : xTab = False
            Case 4 : Tab5.ImageIndex = 9

        End Select

        Wahl_1_0.Enabled = xTab
        Wahl_1_1.Enabled = xTab
        Wahl_1_2.Enabled = xTab
        Wahl_1_3.Enabled = xTab
        Wahl_1_4.Enabled = xTab
        Wahl_1_5.Enabled = xTab
        Wahl_1_6.Enabled = xTab
        Wahl_1_7.Enabled = xTab
        Wahl_2_0.Enabled = xTab
        Wahl_2_1.Enabled = xTab

    End Sub

#Region "Parameter W1 - W4"

    ''' <summary>
    ''' Double-clicking this strip, or any of the others below, calls OK(0).
    ''' </summary>
    Private Sub W1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles W1.MouseDoubleClick
        OK(0)
    End Sub
    Private Sub W1_MouseMove(sender As Object, e As MouseEventArgs) Handles W1.MouseMove
        ' Moving the mouse over the strip gives focus to the form; each strip below does the same.
        Me.Select()
    End Sub
    Private Sub W1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles W1.ItemClicked
        ' The Tag is stored as is, and W1AK reads it back as a Short, so each item's Tag must
        ' convert to a number.
        Reg.Schreiben(Key, "W1", e.ClickedItem.Tag)
        W1AK()
    End Sub
    ''' <summary>
    ''' Checks the W1 item whose number equals the stored value and clears every other item. A value
    ''' outside 0-11 leaves all twelve unchecked. W2AK and W3AK follow the same rule, while W4AK
    ''' only covers 0-8.
    ''' </summary>
    Private Sub W1AK()
        Dim X As Short = Reg.Lesen(Key, "W1")
        If X = 0 Then W1_0.Checked = True Else W1_0.Checked = False
        If X = 1 Then W1_1.Checked = True Else W1_1.Checked = False
        If X = 2 Then W1_2.Checked = True Else W1_2.Checked = False
        If X = 3 Then W1_3.Checked = True Else W1_3.Checked = False
        If X = 4 Then W1_4.Checked = True Else W1_4.Checked = False
        If X = 5 Then W1_5.Checked = True Else W1_5.Checked = False
        If X = 6 Then W1_6.Checked = True Else W1_6.Checked = False
        If X = 7 Then W1_7.Checked = True Else W1_7.Checked = False
        If X = 8 Then W1_8.Checked = True Else W1_8.Checked = False
        If X = 9 Then W1_9.Checked = True Else W1_9.Checked = False
        If X = 10 Then W1_10.Checked = True Else W1_10.Checked = False
        If X = 11 Then W1_11.Checked = True Else W1_11.Checked = False
    End Sub

    Private Sub W2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles W2.MouseDoubleClick
        OK(0)
    End Sub
    Private Sub W2_MouseMove(sender As Object, e As MouseEventArgs) Handles W2.MouseMove
        Me.Select()
    End Sub
    Private Sub W2_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles W2.ItemClicked
        Reg.Schreiben(Key, "W2", e.ClickedItem.Tag)
        W2AK()
    End Sub
    Private Sub W2AK()
        Dim X As Short = Reg.Lesen(Key, "W2")
        If X = 0 Then W2_0.Checked = True Else W2_0.Checked = False
        If X = 1 Then W2_1.Checked = True Else W2_1.Checked = False
        If X = 2 Then W2_2.Checked = True Else W2_2.Checked = False
        If X = 3 Then W2_3.Checked = True Else W2_3.Checked = False
        If X = 4 Then W2_4.Checked = True Else W2_4.Checked = False
        If X = 5 Then W2_5.Checked = True Else W2_5.Checked = False
        If X = 6 Then W2_6.Checked = True Else W2_6.Checked = False
        If X = 7 Then W2_7.Checked = True Else W2_7.Checked = False
        If X = 8 Then W2_8.Checked = True Else W2_8.Checked = False
        If X = 9 Then W2_9.Checked = True Else W2_9.Checked = False
        If X = 10 Then W2_10.Checked = True Else W2_10.Checked = False
        If X = 11 Then W2_11.Checked = True Else W2_11.Checked = False

    End Sub

    Private Sub W3_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles W3.MouseDoubleClick
        OK(0)
    End Sub
    Private Sub W3_MouseMove(sender As Object, e As MouseEventArgs) Handles W3.MouseMove
        Me.Select()
    End Sub
    Private Sub W3_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles W3.ItemClicked
        Reg.Schreiben(Key, "W3", e.ClickedItem.Tag)
        W3AK()
    End Sub
    Private Sub W3AK()
        Dim X As Short = Reg.Lesen(Key, "W3")
        If X = 0 Then W3_0.Checked = True Else W3_0.Checked = False
        If X = 1 Then W3_1.Checked = True Else W3_1.Checked = False
        If X = 2 Then W3_2.Checked = True Else W3_2.Checked = False
        If X = 3 Then W3_3.Checked = True Else W3_3.Checked = False
        If X = 4 Then W3_4.Checked = True Else W3_4.Checked = False
        If X = 5 Then W3_5.Checked = True Else W3_5.Checked = False
        If X = 6 Then W3_6.Checked = True Else W3_6.Checked = False
        If X = 7 Then W3_7.Checked = True Else W3_7.Checked = False
        If X = 8 Then W3_8.Checked = True Else W3_8.Checked = False
        If X = 9 Then W3_9.Checked = True Else W3_9.Checked = False
        If X = 10 Then W3_10.Checked = True Else W3_10.Checked = False
        If X = 11 Then W3_11.Checked = True Else W3_11.Checked = False
    End Sub

    Private Sub W4_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles W4.MouseDoubleClick
        OK(0)
    End Sub
    Private Sub W4_MouseMove(sender As Object, e As MouseEventArgs) Handles W4.MouseMove
        Me.Select()
    End Sub
    Private Sub W4_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles W4.ItemClicked
        Reg.Schreiben(Key, "W4", e.ClickedItem.Tag)
        W4AK()
    End Sub
    Private Sub W4AK()
        Dim X As Short = Reg.Lesen(Key, "W4")
        If X = 0 Then W4_0.Checked = True Else W4_0.Checked = False
        If X = 1 Then W4_1.Checked = True Else W4_1.Checked = False
        If X = 2 Then W4_2.Checked = True Else W4_2.Checked = False
        If X = 3 Then W4_3.Checked = True Else W4_3.Checked = False
        If X = 4 Then W4_4.Checked = True Else W4_4.Checked = False
        If X = 5 Then W4_5.Checked = True Else W4_5.Checked = False
        If X = 6 Then W4_6.Checked = True Else W4_6.Checked = False
        If X = 7 Then W4_7.Checked = True Else W4_7.Checked = False
        If X = 8 Then W4_8.Checked = True Else W4_8.Checked = False
    End Sub
#End Region

#Region "Funktion wählen"

    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        OK(0)
    End Sub
    Private Sub Wahl_MouseMove(sender As Object, e As MouseEventArgs) Handles Wahl.MouseMove
        Me.Select()
    End Sub
    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked

        ' Chr(124) is the "|" separator. The stored string needs at least 13 fields, or the
        ' indexing below goes out of range.
        Dim Wahl As Array = Reg.Lesen(Key, "Wahl").ToString.Split(Chr(124))
        ' The item's Tag is the index of its flag in the Wahl string.
        Dim z As Short = e.ClickedItem.Tag

        ' Only the clicked item's group is cleared. Tag 3 clears flags 0-7 and then sets flag 3,
        ' and Tag 9 clears flags 8 and 9 and then sets flag 9. In both cases the flags of the
        ' other groups are untouched, so each group keeps one selection of its own.
        Select Case z
            Case < 8 : Wahl(0) = "0" : Wahl(1) = "0" : Wahl(2) = "0" : Wahl(3) = "0" : Wahl(4) = "0" : Wahl(5) = "0" : Wahl(6) = "0" : Wahl(7) = "0"
            Case < 10 : Wahl(8) = "0" : Wahl(9) = "0"
            Case Else : Wahl(10) = "0" : Wahl(11) = "0" : Wahl(12) = "0"
        End Select

        Wahl(z) = "1"

        ' Rebuilds the string from exactly the first 13 fields, so any fields past index 12 in the
        ' stored value are dropped.
        Reg.Schreiben(Key, "Wahl", Wahl(0) & "|" &
                                   Wahl(1) & "|" &
                                   Wahl(2) & "|" &
                                   Wahl(3) & "|" &
                                   Wahl(4) & "|" &
                                   Wahl(5) & "|" &
                                   Wahl(6) & "|" &
                                   Wahl(7) & "|" &
                                   Wahl(8) & "|" &
                                   Wahl(9) & "|" &
                                   Wahl(10) & "|" &
                                   Wahl(11) & "|" &
                                   Wahl(12))

        ' Re-reads the value just written, so the check marks and the preview reflect what was
        ' actually stored.
        WahlAK()

    End Sub

    ''' <summary>
    ''' Sets each function item's check from its flag. Flag 12 has no item here, but GenBild_Paint
    ''' uses it.
    ''' </summary>
    Private Sub WahlAK()
        Dim Wahl As Array = Reg.Lesen(Key, "Wahl").ToString.Split(Chr(124))

        If Wahl(0) = "1" Then Wahl_1_0.Checked = True Else Wahl_1_0.Checked = False
        If Wahl(1) = "1" Then Wahl_1_1.Checked = True Else Wahl_1_1.Checked = False
        If Wahl(2) = "1" Then Wahl_1_2.Checked = True Else Wahl_1_2.Checked = False
        If Wahl(3) = "1" Then Wahl_1_3.Checked = True Else Wahl_1_3.Checked = False
        If Wahl(4) = "1" Then Wahl_1_4.Checked = True Else Wahl_1_4.Checked = False
        If Wahl(5) = "1" Then Wahl_1_5.Checked = True Else Wahl_1_5.Checked = False
        If Wahl(6) = "1" Then Wahl_1_6.Checked = True Else Wahl_1_6.Checked = False
        If Wahl(7) = "1" Then Wahl_1_7.Checked = True Else Wahl_1_7.Checked = False
        If Wahl(8) = "1" Then Wahl_2_0.Checked = True Else Wahl_2_0.Checked = False
        If Wahl(9) = "1" Then Wahl_2_1.Checked = True Else Wahl_2_1.Checked = False
        ' In a single-line If, the statement after the colon belongs to the Else branch. mnuTsOk2
        ' is therefore changed only when Wahl(10) is not "1".
        If Wahl(10) = "1" Then Wahl_3_0.Checked = True Else Wahl_3_0.Checked = False : mnuTsOk2.Enabled = False
        ' This runs after the line above. When neither flag 10 nor flag 11 is "1", this line's
        ' True is the final state.
        If Wahl(11) = "1" Then Wahl_3_1.Checked = True Else Wahl_3_1.Checked = False : mnuTsOk2.Enabled = True


        ' Repaints the preview so it matches the new flags.
        GenBild.Refresh()
    End Sub
#End Region

#Region "Generator"

    Private Sub GenWahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles GenWahl.MouseDoubleClick
        OK(0)
    End Sub
    Private Sub GenWahl_MouseMove(sender As Object, e As MouseEventArgs) Handles GenWahl.MouseMove
        Me.Select()
    End Sub
    Private Sub GenWahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles GenWahl.ItemClicked

        Reg.Schreiben(Key, "GenWahl", e.ClickedItem.Tag)

        Call GenWahlAK()

    End Sub

    ''' <summary>
    ''' Checks the generator item whose number equals the stored GenWahl value. A value outside 0-2
    ''' leaves all three unchecked.
    ''' </summary>
    Private Sub GenWahlAK()
        Dim X As Short = Reg.Lesen(Key, "GenWahl")
        If X = 0 Then GenWahl0.Checked = True Else GenWahl0.Checked = False
        If X = 1 Then GenWahl1.Checked = True Else GenWahl1.Checked = False
        If X = 2 Then GenWahl2.Checked = True Else GenWahl2.Checked = False

        ' The generator choice changes the preview, so it is redrawn here as well.
        GenBild.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole schematic from the stored Wahl flags and GenWahl value on every paint.
    ''' Nothing is cached, so each Refresh reflects the current stored state.
    ''' </summary>
    Private Sub GenBild_Paint(sender As Object, e As PaintEventArgs) Handles GenBild.Paint


        ' Each point below is a design coordinate shifted by RasterBreite and RasterHöhe and then
        ' scaled by RasterGen. For example, pGenWahl0 is ((42 + 15) * 2, (32 + 10) * 2) = (114,
        ' 84).
        Dim RasterGen As Single = 2
        Dim RasterBreite As Single = 15
        Dim RasterHöhe As Single = 10

        Dim Wahl As Array = Reg.Lesen(Key, "Wahl").ToString.Split(Chr(124))
        Dim GenWahl As Short = Reg.Lesen(Key, "GenWahl")
        Dim Stift As New Pen(Color.Black, 3)
        ' Draws with arrowheads at both ends. It is used for the thin grey lines of the Wahl(12)
        ' figure.
        Dim Bleistift As New Pen(Color.DarkGray, 1) With {.EndCap = Drawing2D.LineCap.ArrowAnchor, .StartCap = Drawing2D.LineCap.ArrowAnchor}
        Dim Brush As Brush = Brushes.Black
        Dim Brush2 As Brush = Brushes.DarkGray
        ' The font sizes also scale with RasterGen: Font1 is 8.25 * 2 = 16.5 pt and Font2 is 4.25
        ' * 2 = 8.5 pt.
        Dim Font1 As New Font("Microsoft Sans Serif", 8.25F * RasterGen, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Dim Font2 As New Font("Microsoft Sans Serif", 4.25F * RasterGen, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))

        Dim pGenWahl0 As Point = New Point((42 + RasterBreite) * RasterGen, (32 + RasterHöhe) * RasterGen)
        Dim pGenWahl1 As Point = New Point((24 + RasterBreite) * RasterGen, (32 + RasterHöhe) * RasterGen)
        Dim pAnker1Start As Point = New Point((33 + RasterBreite) * RasterGen, (47 + RasterHöhe) * RasterGen)
        Dim pAnker3Start As Point = New Point((51 + RasterBreite) * RasterGen, (17 + RasterHöhe) * RasterGen)
        Dim pAnker3Ende As Point = New Point((170 + RasterBreite) * RasterGen, (17 + RasterHöhe) * RasterGen)
        Dim pErde As Point = New Point((33 + RasterBreite) * RasterGen, (37 + RasterHöhe) * RasterGen)
        Dim pAnker21 As Point = New Point((-10 + RasterBreite) * RasterGen, (60 + RasterHöhe) * RasterGen)
        Dim pAnker22 As Point = New Point((27 + RasterBreite) * RasterGen, (47 + RasterHöhe) * RasterGen)
        Dim pAnker23 As Point = New Point((39 + RasterBreite) * RasterGen, (47 + RasterHöhe) * RasterGen)
        Dim pAnker4Pfeilspitze1 As Point = New Point((3 + RasterBreite) * RasterGen, (52 + RasterHöhe) * RasterGen)
        Dim pAnker4Pfeilspitze2 As Point = New Point((6 + RasterBreite) * RasterGen, (58 + RasterHöhe) * RasterGen)
        ' Fills the arrowhead at pAnker21 as a triangle. Point converts implicitly to PointF here.
        Dim pAnker4Pfeilspitze() As PointF = {pAnker21, pAnker4Pfeilspitze1, pAnker4Pfeilspitze2}
        Dim pGenTyp As Point = New Point((40 + RasterBreite) * RasterGen, (33 + RasterHöhe) * RasterGen)
        ' Unlike the other points, its X is 0, the unshifted left edge, so the line from here
        ' starts at the border of the picture.
        Dim pNau0 As Point = New Point(0, (17 + RasterHöhe) * RasterGen)
        Dim pNau1 As Point = New Point((-6 + RasterBreite) * RasterGen, (17 + RasterHöhe) * RasterGen)
        Dim pNau2 As Point = New Point((-6 + RasterBreite) * RasterGen, (60 + RasterHöhe) * RasterGen)
        Dim pNau3 As Point = New Point((24 + RasterBreite) * RasterGen, (60 + RasterHöhe) * RasterGen)
        Dim pNauGen As Point = New Point((12 + RasterBreite) * RasterGen, (54 + RasterHöhe) * RasterGen)

        ' These three line segments form the fixed base of the figure and are drawn whatever the
        ' options are.
        e.Graphics.DrawLine(Stift, pGenWahl1, pAnker1Start)
        e.Graphics.DrawLine(Stift, pAnker1Start, pAnker3Start)
        e.Graphics.DrawLine(Stift, pAnker3Start, pAnker3Ende)


        ' GenWahl 0 adds nothing. Value 1 draws the line from pGenWahl0 to pGenWahl1, and value 2
        ' draws a circle around pErde. That circle's radius is 5 * 2 = 10, centred at (96, 94), so
        ' its box starts at (86, 84) and is 20 wide.
        Select Case GenWahl
            Case 0

            Case 1
                e.Graphics.DrawLine(Stift, pGenWahl0, pGenWahl1)

            Case 2
                e.Graphics.DrawEllipse(Stift, pErde.X - 5 * RasterGen, pErde.Y - 5 * RasterGen, 10 * RasterGen, 10 * RasterGen)
        End Select

        ' Select Case "1" tests the flags in order and runs the first one equal to "1". If several
        ' flags were set, the lowest index wins. Flag 0 matches but draws no symbol, and when no
        ' flag in 0-7 is set, no symbol is drawn at all.
        Select Case "1"
            Case Wahl(0)

            Case Wahl(1) : e.Graphics.DrawString("=", Font1, Brush, pGenTyp.X, pGenTyp.Y)
            Case Wahl(2) : e.Graphics.DrawString("┴", Font1, Brush, pGenTyp.X, pGenTyp.Y)
            Case Wahl(3) : e.Graphics.DrawString("X", Font1, Brush, pGenTyp.X, pGenTyp.Y)
            Case Wahl(4) : e.Graphics.DrawString("M", Font1, Brush, pGenTyp.X, pGenTyp.Y)
            Case Wahl(5) : e.Graphics.DrawString("C", Font1, Brush, pGenTyp.X, pGenTyp.Y)
            Case Wahl(6) : e.Graphics.DrawString("R", Font1, Brush, pGenTyp.X, pGenTyp.Y)
            Case Wahl(7) : e.Graphics.DrawString("P", Font1, Brush, pGenTyp.X, pGenTyp.Y)
        End Select

        ' Flag 8 draws nothing. Flag 9 adds a circle of diameter 4 * 2 = 8 centred on
        ' pAnker3Start.
        If Wahl(9) = "1" Then e.Graphics.DrawEllipse(Stift, pAnker3Start.X - 2 * RasterGen, pAnker3Start.Y - 2 * RasterGen, 4 * RasterGen, 4 * RasterGen)

        ' Uses the same first-match pattern for flags 10-12. Flag 10 draws nothing, flag 11 draws
        ' the anchor with its filled arrowhead, and flag 12 draws the grey figure with a small
        ' "X".
        Select Case "1"
            Case Wahl(10)

            Case Wahl(11)
                e.Graphics.DrawLine(Stift, pAnker21, pAnker22)
                e.Graphics.DrawLine(Stift, pAnker22, pAnker23)
                e.Graphics.FillPolygon(Brush, pAnker4Pfeilspitze)

            Case Wahl(12)
                e.Graphics.DrawLine(Stift, pNau0, pNau1)
                e.Graphics.DrawLine(Bleistift, pNau1, pNau2)
                e.Graphics.DrawLine(Bleistift, pNau2, pNau3)
                e.Graphics.DrawLine(Bleistift, pNau3, pGenWahl1)
                e.Graphics.DrawString("X", Font2, Brush2, pNauGen.X, pNauGen.Y)
        End Select


        ' Brushes.Black and Brushes.DarkGray are shared system brushes, so only the two pens
        ' and two fonts created here are disposed.
        Stift.Dispose()
        ' Pens and fonts hold GDI handles, so they are released on every paint rather than left
        ' for the garbage collector.
        Bleistift.Dispose()
        Font1.Dispose()
        Font2.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the text only while aktuall is true, so any text changes made while it is false are
    ''' not stored. The other GenEin handlers follow the same rule.
    ''' </summary>
    Private Sub GenEin0_TextChanged(sender As Object, e As EventArgs) Handles GenEin0.TextChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "GenEin_0", GenEin0.Text)
    End Sub

    Private Sub GenEin1_TextChanged(sender As Object, e As EventArgs) Handles GenEin1.TextChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "GenEin_1", GenEin1.Text)
    End Sub

    Private Sub GenEin2_TextChanged(sender As Object, e As EventArgs) Handles GenEin2.TextChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "GenEin_2", GenEin2.Text)
    End Sub

    Private Sub GenEin3_TextChanged(sender As Object, e As EventArgs) Handles GenEin3.TextChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "GenEin_3", GenEin3.Text)
    End Sub

    Private Sub GenEin4_TextChanged(sender As Object, e As EventArgs) Handles GenEin4.TextChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "GenEin_4", GenEin4.Text)
    End Sub

    Private Sub GenEinAk0_CheckedChanged(sender As Object, e As EventArgs) Handles GenEinAk0.CheckedChanged
        If Not aktuall Then Exit Sub
        ' CInt of a Boolean gives -1 for True and 0 for False, so those two numbers are what gets
        ' stored. GenEingabeAK then runs after the stored value has been updated.
        Reg.Schreiben(Key, "GenEinAK_0", CInt(GenEinAk0.Checked))
        Call GenEingabeAK()
    End Sub

    Private Sub GenEinAk1_CheckedChanged(sender As Object, e As EventArgs) Handles GenEinAk1.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "GenEinAK_1", CInt(GenEinAk1.Checked))
        Call GenEingabeAK()
    End Sub

#End Region

#End Region

End Class
End Namespace
