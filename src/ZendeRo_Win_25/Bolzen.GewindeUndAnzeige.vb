' Builds a thread profile as a CAD region and keeps the form's controls in step with the node
' selected in tree L. AnzeigeAk enables the toolbar buttons and vZ from the node name, shows the
' ME_ fields, and calls AnzeigeL1AK only for the two ME standards. AnzeigeL1AK computes an L2
' length from the length in L3 and cells of the selected row of grid L2, then stores ME_L1's text
' through Reg.Schreiben. FormVordergrund hands the form to Fenster.InVordergrund on mouse
' movement.
Namespace ZendeRo_Win_25
Partial Public Class Bolzen
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuTsOK0 As ToolStripButton
    Public WithEvents mnuTsOK1 As ToolStripButton
    Public WithEvents mnuTsOk2 As ToolStripButton

    Public Structure ListenWahl
        Dim Daten() As Datensatz
        Dim PosDatenSatz As Short
    End Structure
    Public Structure Datensatz
        Dim Normnamen As String
        Dim AnsichsNr As String
        Dim PosListe As Short
        Dim PosLänge As Short
    End Structure
    ''' <summary>
    ''' Returns the region that CAD.AddRegion makes from a closed outline with one row per point,
    ''' where column 0 is x and column 1 is y; columns 2 and 3 stay zero.
    ''' </summary>
    Private Function GewindeZeichnen(eP As Array, Gn As Object, Gk As Object, Gp As Object, Gl As Double) As Object
        Dim V As Double
        Dim Mi As Double
        Dim ra As Double
        Dim ri As Double
        Dim flg1 As Double
        Dim Koor(,) As Double
        Dim x As Short
        Dim stp As Short
        Dim s As Short

        V = -Gl
        Mi = Gk / 2
        ra = Gn / 2
        ' The constant is 30 degrees in radians, so ri is tan 30° times half the difference
        ' between Gn and Gk.
        ri = Math.Tan(0.5235987755982988) * (Gn - Gk) / 2
        flg1 = (Gp - ri - ri) / 2
        ' With Gl = 10 and Gp = 1.5, Fix gives 6, so stp = 5, s = 21, and Koor has rows 0 to 25.
        stp = Fix(Gl / Gp) - 1
        s = (stp * 4) + 1
        ReDim Koor(s + 4, 3)

        x = 0
        Koor(0, 0) = Mi
        Koor(0, 1) = V
        ' The steps repeat four at a time: rise ri to ra, run flg1 at ra, drop ri to Mi, run flg1
        ' at Mi. Each group of four advances y by 2·ri + 2·flg1, which equals one pitch Gp.
        For i As Short = 0 To s
            Select Case x
                Case 0 : V += ri : Koor(i, 0) = ra : Koor(i, 1) = V : x = 1
                Case 1 : V += flg1 : Koor(i, 0) = ra : Koor(i, 1) = V : x = 2
                Case 2 : V += ri : Koor(i, 0) = Mi : Koor(i, 1) = V : x = 3
                Case 3 : V += flg1 : Koor(i, 0) = Mi : Koor(i, 1) = V : x = 0
            End Select
        Next i
        ' The last four rows close the outline: out to eP(0) at the final y, down to eP(1) − Gl,
        ' across to the x of row 2, and back to row 0.
        Koor(s + 1, 0) = eP(0)
        Koor(s + 1, 1) = Koor(s, 1)
        Koor(s + 2, 0) = eP(0)
        Koor(s + 2, 1) = eP(1) - Gl
        Koor(s + 3, 0) = Koor(2, 0)
        Koor(s + 3, 1) = eP(1) - Gl
        Koor(s + 4, 0) = Koor(0, 0)
        Koor(s + 4, 1) = Koor(0, 1)
        Return CAD.AddRegion(Koor, 0, s + 4)
    End Function
    Private Sub AnzeigeAk()

        Dim knot As TreeNode
        Dim Teile As Array


        knot = L.SelectedNode
        ' A name with exactly two parts enables the buttons. CInt throws an exception if the
        ' second part is not numeric.
        Teile = knot.Name.Split("_"c)
        If Teile.Length = 2 Then
            mnuTsOK0.Enabled = True
            mnuTsOK1.Enabled = True
            mnuTsOk2.Enabled = True
            If CInt(Teile(1)) = 4 Then
                vZ.Enabled = False
            Else
                vZ.Enabled = True
            End If
        Else
            vZ.Enabled = False
            mnuTsOK0.Enabled = False
            mnuTsOK1.Enabled = False
            mnuTsOk2.Enabled = False
        End If

        Select Case Teile(0)
            Case "ISO2340ME", "ISO2341ME"
                ME_F30.Visible = True
                ME_F45.Visible = True
                ME_L1.Visible = True
                AnzeigeL1AK()
            Case Else
                ME_F30.Visible = False
                ME_F45.Visible = False
                ME_L1.Visible = False
        End Select

    End Sub
    Private Sub AnzeigeL1AK()
        Dim knot As TreeNode
        Dim Teile As Array
        Dim Fase As Double
        Dim s As Double
        Dim h As Double
        Dim L As Double


        knot = Me.L.SelectedNode
        Teile = knot.Name.Split("_"c)
        L = Fu.StringInDouble(Me.L3.Text)

        Select Case Teile(0)
            Case "ISO2340ME"
                ' The chamfer comes from the grid when the stored ME_F setting is 0, and is fixed
                ' at 0.1 when it is 1. Any other value leaves Fase at 0.
                Select Case Reg.Lesen(Key, "ME_F")
                    Case 0
                        Fase = L2.SelectedRows(0).Cells(3).Value
                    Case 1
                        Fase = 0.1
                End Select
                s = L2.SelectedRows(0).Cells(5).Value
                h = L2.SelectedRows(0).Cells(6).Value

                ' Both ends are subtracted. With L = 40, Fase = 0.5, h = 2 and s = 3, this gives
                ' 40 − 11 = 29.
                ME_L1.Text = "L2 = " & (L - (Fase + h + s) * 2).ToString
                ' Zusatzinfo always uses the grid's chamfer cell, even when ME_F selects 0.1.
                Zusatzinfo.Text = "L2: " & (L - (Fu.StringInDouble(L2.SelectedRows(0).Cells(3).Value) + Fu.StringInDouble(L2.SelectedRows(0).Cells(5).Value) + Fu.StringInDouble(L2.SelectedRows(0).Cells(6).Value)) * 2).ToString

            Case "ISO2341ME"
                Select Case Reg.Lesen(Key, "ME_F")
                    Case 0
                        Fase = L2.SelectedRows(0).Cells(6).Value
                    Case 1
                        Fase = 0.1
                End Select
                s = L2.SelectedRows(0).Cells(9).Value
                h = L2.SelectedRows(0).Cells(10).Value

                ME_L1.Text = "L2 = " & (L - (Fase + h + s)).ToString
                Zusatzinfo.Text = "L2: " & (L - (Fu.StringInDouble(L2.SelectedRows(0).Cells(6).Value) + Fu.StringInDouble(L2.SelectedRows(0).Cells(9).Value) + Fu.StringInDouble(L2.SelectedRows(0).Cells(10).Value))).ToString

            Case "ISO2340B"
                Zusatzinfo.Text = "L2: " & (L - Fu.StringInDouble(L2.SelectedRows(0).Cells(3).Value) - (Fu.StringInDouble(L2.SelectedRows(0).Cells(4).Value) * 2)).ToString
            Case "ISO2341B"
                Zusatzinfo.Text = "L2: " & (L - Fu.StringInDouble(L2.SelectedRows(0).Cells(7).Value) - (Fu.StringInDouble(L2.SelectedRows(0).Cells(4).Value) / 2)).ToString
            Case Else
                Zusatzinfo.Text = ""
        End Select

        ' ME_L1's text is written for every standard, so for a non-ME node it holds whatever was
        ' shown before.
        Reg.Schreiben(Key, "L2", ME_L1.Text)

    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, L.MouseMove, mnuTS.MouseMove
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
