' Handles the section-view and detail-view options of the Ansicht form. Toolstrip buttons store a
' numeric choice through Reg under Key (SchnittWahl 1–4, DetailWahl 1–2), and the matching *Setzen
' methods read that value back to set the check marks. The scale combo boxes store their selected
' index only while aktuall is set. SchnittZeichnen reads the stored section choice and collects
' points from the user. It then assembles and runs a _VIEWSECTION LISP command and walks the newly
' created entities to assign layers, viewport scale and text style.
Imports BricsCAD.Runtime
Imports Bricscad.ApplicationServices
Imports Bricscad.EditorInput
Imports Teigha.Runtime
Imports BricscadDb
Imports BricscadGe
Imports CadApp = Bricscad.ApplicationServices.Application

Imports Microsoft.Office.Interop

Namespace ZendeRo_Win_25
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    Public WithEvents SchnittWahl As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Its SelectedIndex is stored as SchnittMaPos, and SchnittZeichnen later uses that index into
    ''' ListeMass to set the custom scale of the created viewport.
    ''' </summary>
    Public WithEvents SchnittMasstab As System.Windows.Forms.ComboBox
    Public WithEvents DetailWahl As System.Windows.Forms.ToolStrip
    Public WithEvents DetailMasstab As System.Windows.Forms.ComboBox

    Private Sub SchnittWahl_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles SchnittWahl.MouseDoubleClick
        Ok()
    End Sub
    ''' <summary>
    ''' Each button name maps to its number. A sender whose name matches none of the cases writes
    ''' nothing, but the check marks are still refreshed from the stored value.
    ''' </summary>
    Private Sub SchnittWahl_Click(sender As System.Object, e As System.EventArgs) Handles SchnittWahl1.Click, SchnittWahl2.Click, SchnittWahl3.Click, SchnittWahl4.Click
        Select Case sender.name
            Case "SchnittWahl1"
                Reg.Schreiben(Key, "SchnittWahl", 1)
            Case "SchnittWahl2"
                Reg.Schreiben(Key, "SchnittWahl", 2)
            Case "SchnittWahl3"
                Reg.Schreiben(Key, "SchnittWahl", 3)
            Case "SchnittWahl4"
                Reg.Schreiben(Key, "SchnittWahl", 4)
        End Select
        SchnittWahlSetzen()
    End Sub
    ''' <summary>
    ''' The four Select blocks each test the same value on their own, so a stored 1–4 checks exactly
    ''' one button and any other value, e.g. 0, clears all four. A stored value that CShort cannot
    ''' convert raises an exception here.
    ''' </summary>
    Private Sub SchnittWahlSetzen()
        Dim Wahl As Short = CShort(Reg.Lesen(Key, "SchnittWahl"))
        Select Case Wahl
            Case 1
                SchnittWahl1.Checked = True
            Case Else
                SchnittWahl1.Checked = False
        End Select
        Select Case Wahl
            Case 2
                SchnittWahl2.Checked = True
            Case Else
                SchnittWahl2.Checked = False
        End Select
        Select Case Wahl
            Case 3
                SchnittWahl3.Checked = True
            Case Else
                SchnittWahl3.Checked = False
        End Select
        Select Case Wahl
            Case 4
                SchnittWahl4.Checked = True
            Case Else
                SchnittWahl4.Checked = False
        End Select
    End Sub
    Private Sub SchnittMasstab_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SchnittMasstab.SelectedIndexChanged
        ' Index changes raised while aktuall is False are not stored.
        If aktuall Then Reg.Schreiben(Key, "SchnittMaPos", SchnittMasstab.SelectedIndex)
    End Sub

    Private Sub SchnittStil_Click(sender As System.Object, e As System.EventArgs) Handles SchnittStil.Click
        ' The command runs only when CAD.ObjektSuchen(True) returns 2. Fenster.EinAus is called
        ' with False before the LISP run and with True after it, bracketing the command.
        If CAD.ObjektSuchen(True) = 2 Then
            Fenster.EinAus(Me, False, True)
            ' Chr(34) quotes the command name, giving (defun
            ' C:PM_VIEWSECTIONSTYLE()(Command"_VIEWSECTIONSTYLE")(princ)).
            Dim Lisp As String = "(defun C:PM_VIEWSECTIONSTYLE()(Command" + Chr(34) + "_VIEWSECTIONSTYLE" + Chr(34) + ")(princ))"

            CAD.LispCodeStart(Lisp, "PM_VIEWSECTIONSTYLE", False, True, False, False)
            Fenster.EinAus(Me, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Does all its work only outside model space and then returns True. In model space no Return
    ''' is reached, so the function yields its default False. It also returns False when the cleanup
    ''' after an error fails.
    ''' </summary>
    Private Function SchnittZeichnen() As Boolean
        Dim SeitenNr As Short
        Dim AnfangIndex As Integer
        Dim EndIndex As Integer
        Dim Hilf As Integer
        Dim LetztesIndex As Integer
        Dim Hilfs_Xy(2, 3) As Double
        Dim Text As String
        Dim Lisp As String
        Dim LineEinAus As Integer
        Dim Seite As Integer
        Dim LetztesIndex1 As Integer
        Dim Orientierung As String
        Dim XYZ As System.Array = Nothing
        Dim EAM As Boolean
        Dim Lineweight As Layer.LI
        Dim Arrow As String
        Dim TextVor As String
        Dim Polar As System.Array
        Dim Element As Object

        ' The stored SchnittWahl picks the input style. Cases 1 and 2 take a fixed number of
        ' points, while cases 3 and 4 take an open series of points.
        SeitenNr = CShort(Reg.Lesen(Key, "SchnittWahl"))
        TextVor = Sp.An(66) + " "
        Orientierung = ""
        Text = ""
        Arrow = ""
        If Not CAD.ImModellbereich(True) Then
            ' The current parameters are saved for AltParameterSetzen, and the index of the last
            ' element is kept as the baseline for deleting temporary lines later.
            CAD.AltParameterSichern()
            LineEinAus = CAD.ParameterGet("OSMODE")
            LetztesIndex1 = CAD.LetztesElementIndex()
            Try
                Select Case SeitenNr
                    Case 1
                        Orientierung = Chr(34) + "_F" + Chr(34)
                        ' Case 1 takes two points for the cut and a third for the view direction.
                        ' EAM becomes True only if no prompt is cancelled, so cancelling anywhere
                        ' leaves nothing drawn.
                        XYZ = CAD.GetPoint(Nothing, Sp.An(69))
                        If XYZ IsNot Nothing Then
                            Hilfs_Xy(0, 0) = XYZ(0)
                            Hilfs_Xy(0, 1) = XYZ(1)
                            Hilfs_Xy(0, 2) = XYZ(2)
                            ' Each point is appended as "(List x y 0)" with commas replaced by
                            ' periods, so a comma decimal separator from the current culture (12,5
                            ' becomes 12.5) does not break LISP number syntax. Z is always sent as
                            ' 0.
                            Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                            XYZ = CAD.GetPoint(XYZ, Sp.An(70))
                            If XYZ IsNot Nothing Then
                                Hilfs_Xy(1, 0) = XYZ(0)
                                Hilfs_Xy(1, 1) = XYZ(1)
                                Hilfs_Xy(1, 2) = XYZ(2)
                                Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                                ' The text position comes from point 0, the angle from point 0 to
                                ' point 1, and half their distance. For points (0,0) and (10,0),
                                ' the half distance is 5.
                                Polar = CAD.Polar(Hilfs_Xy, 0, CAD.Angle(Hilfs_Xy, 0, 1), CAD.Distance(Hilfs_Xy, 0.0, 1.0) / 2)
                                Text = "(List " + Polar(0).ToString.Replace(",", ".") + " " + Polar(1).ToString.Replace(",", ".") + " 0)"
                                XYZ = CAD.GetPoint(Polar, Sp.An(71))
                                If XYZ IsNot Nothing Then
                                    Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                                    EAM = True
                                End If
                            End If
                        End If

                    Case 2
                        Orientierung = Chr(34) + "_H" + Chr(34)
                        XYZ = CAD.GetPoint(Nothing, Sp.An(70))
                        If XYZ IsNot Nothing Then
                            Hilfs_Xy(0, 0) = XYZ(0)
                            Hilfs_Xy(0, 1) = XYZ(1)
                            Hilfs_Xy(0, 2) = XYZ(2)
                            Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                            XYZ = CAD.GetPoint(XYZ, Sp.An(70))
                            If XYZ IsNot Nothing Then
                                Hilfs_Xy(1, 0) = XYZ(0)
                                Hilfs_Xy(1, 1) = XYZ(1)
                                Hilfs_Xy(1, 2) = XYZ(2)
                                Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                                XYZ = CAD.GetPoint(XYZ, Sp.An(72))
                                If XYZ IsNot Nothing Then
                                    ' Case 2 inserts an extra jog point before the picked third
                                    ' point. If both cut points have the same Y (compared as
                                    ' strings), the jog keeps the second point's X and shifts Y by
                                    ' an eighth of (second Y minus picked Y); otherwise it shifts
                                    ' X. For example, second point (10,0) and pick (10,-8) give Y
                                    ' = 0 + (0+8)/8 = 1, so the jog is (List 10 1 0).
                                    If Hilfs_Xy(0, 1).ToString = Hilfs_Xy(1, 1).ToString Then
                                        Arrow = Arrow + "(List " + Hilfs_Xy(1, 0).ToString.Replace(",", ".") + " " + (Hilfs_Xy(1, 1) + ((Hilfs_Xy(1, 1) - XYZ(1)) / 8)).ToString.Replace(",", ".") + " 0)"
                                    Else
                                        Arrow = Arrow + "(List " + (Hilfs_Xy(1, 0) + ((Hilfs_Xy(1, 0) - XYZ(0)) / 8)).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                                    End If

                                    Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                                    Polar = CAD.Polar(Hilfs_Xy, 0, CAD.Angle(Hilfs_Xy, 0, 1), CAD.Distance(Hilfs_Xy, 0.0, 1.0) / 2)
                                    Text = "(List " + Polar(0).ToString.Replace(",", ".") + " " + Polar(1).ToString.Replace(",", ".") + " 0)"
                                    EAM = True
                                End If
                            End If
                        End If
                    ' Cases 3 and 4 differ only in the orientation string.
                    Case 3, 4
                        Seite = 0
                        If SeitenNr = 3 Then
                            Orientierung = Chr(34) + "_O" + Chr(34)
                        Else
                            Orientierung = Chr(34) + "_A" + Chr(34)
                        End If
                        Layer.NummerSeiteErstellenSetzen(4, "NZ", False, True, True)
                        Try
                            ' Seite 0 stores the first point in rows 0 and 1, and the check below
                            ' appends it once. Each later pick moves row 1 into row 2, stores the
                            ' new point in row 1, appends it and draws a line from row 1 to row 2.
                            ' Cancelling at the second point aborts with EAM False, while
                            ' cancelling at any later point ends input with EAM True. Prompts are
                            ' prefixed with the point number Seite+1.
                            While Seite >= 0
                                Select Case Seite
                                    Case 0
                                        XYZ = CAD.GetPoint(Nothing, Sp.An(70))
                                        If XYZ IsNot Nothing Then
                                            Hilfs_Xy(0, 0) = XYZ(0)
                                            Hilfs_Xy(0, 1) = XYZ(1)
                                            Hilfs_Xy(0, 2) = XYZ(2)

                                            Hilfs_Xy(1, 0) = XYZ(0)
                                            Hilfs_Xy(1, 1) = XYZ(1)
                                            Hilfs_Xy(1, 2) = XYZ(2)
                                        Else
                                            EAM = False
                                            Exit While
                                        End If

                                    Case Else
                                        If Seite = 1 Then
                                            XYZ = CAD.GetPoint(XYZ, (Seite + 1).ToString + Sp.An(73))
                                            If XYZ Is Nothing Then
                                                EAM = False
                                                Exit While
                                            End If
                                        Else
                                            XYZ = CAD.GetPoint(XYZ, (Seite + 1).ToString + Sp.An(73))
                                            If XYZ Is Nothing Then
                                                EAM = True
                                                Exit While
                                            End If
                                        End If
                                        Hilfs_Xy(2, 0) = Hilfs_Xy(1, 0)
                                        Hilfs_Xy(2, 1) = Hilfs_Xy(1, 1)
                                        Hilfs_Xy(2, 2) = Hilfs_Xy(1, 2)

                                        Hilfs_Xy(1, 0) = XYZ(0)
                                        Hilfs_Xy(1, 1) = XYZ(1)
                                        Hilfs_Xy(1, 2) = XYZ(2)
                                        Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                                        CAD.AddLine(Hilfs_Xy, 1, 2, 0.0, 0.0)
                                End Select

                                If Seite = 0 Then Arrow = Arrow + "(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"

                                Seite = Seite + 1
                            End While
                        Catch ex2 As Exception
                        End Try
                        If EAM Then
                            ' Row 0 still holds the first point and row 1 the last, so the text
                            ' position uses the first and last picked points.
                            Polar = CAD.Polar(Hilfs_Xy, 0, CAD.Angle(Hilfs_Xy, 0, 1), CAD.Distance(Hilfs_Xy, 0.0, 1.0) / 2)
                            Text = "(List " + Polar(0).ToString.Replace(",", ".") + " " + Polar(1).ToString.Replace(",", ".") + " 0)"
                            XYZ = CAD.GetPoint(Polar, Sp.An(71))
                            If XYZ IsNot Nothing Then
                                ' """""(List yields ""(List, which inserts an empty string before
                                ' the direction point; in an AutoLISP Command call an empty string
                                ' stands for Enter.
                                Arrow = Arrow + """""(List " + XYZ(0).ToString.Replace(",", ".") + " " + XYZ(1).ToString.Replace(",", ".") + " 0)"
                            Else
                                EAM = False
                            End If
                            ' The lines drawn during input were created after LetztesIndex1, so
                            ' this range deletes them before _VIEWSECTION runs.
                            LetztesIndex = CAD.LetztesElementIndex()
                            CAD.AuswahlsatzLöschen(LetztesIndex1, LetztesIndex)
                        End If
                End Select
                If EAM Then
                    CAD.StatusAnzeige("bitte warten...", True, True)
                    ' OSMODE is set to 0 so object snap cannot move the points passed in the
                    ' command. AltParameterSetzen restores it afterwards.
                    CAD.ParameterSet("OSMODE", 0)
                    ' The trailing Chr(34)+Chr(34) adds a final empty string argument to the
                    ' command call.
                    Lisp = "(defun C:PM_VIEWSECTION()(Command" + Chr(34) + "_VIEWSECTION" + Chr(34) + Text + Orientierung + Arrow + Chr(34) + Chr(34) + ")(princ))"

                    ' The entities processed run from the index taken before the LISP run to one
                    ' less than the index taken after it.
                    AnfangIndex = CAD.LetztesElementIndex()
                    CAD.LispCodeStart(Lisp, "PM_VIEWSECTION", False, True, False, False)
                    EndIndex = CAD.LetztesElementIndex() - 1

                    For Hilf = AnfangIndex To EndIndex
                        Element = CAD.Bereich.item(Hilf)
                        With Element
                            Select Case .EntityName.ToString
                                Case "AcDbViewport"
                                    ' For a viewport, the ListeMass entry at the stored
                                    ' SchnittMaPos is split on "|" and its second field becomes
                                    ' the divisor. A second field of 2 gives a CustomScale of 1/2
                                    ' = 0.5.
                                    Lineweight = Layer.RegLesen(5, "")
                                    .Layer = "Drafting Viewports"
                                    Dim CustomScaleHilf As System.Array = ListeMass(Reg.Lesen(Key, "SchnittMaPos")).ToString.Split("|")
                                    .CustomScale = 1 / Fu.StringInDouble(CustomScaleHilf(1))
                                Case "AcDbSectionSymbol"
                                    Layer.NummerSeiteErstellenSetzen(4, "NZ", False, True, True)
                                    Lineweight = Layer.RegLesen(4, "")
                                    .Layer = Lineweight.AKNamen
                                Case "AcDbMText"
                                    ' InStr returns 0 when TextVor is absent, so only unprefixed
                                    ' texts are restyled and prefixed. A text that already carries
                                    ' the prefix is left unchanged.
                                    If InStr(.TextString, TextVor) = 0 Then
                                        Layer.NummerSeiteErstellenSetzen(13, "NZ", False, True, True)
                                        CAD.TextStyle_PM()
                                        Lineweight = Layer.RegLesen(13, "")
                                        .StyleName = "PM mechanical"
                                        .AttachmentPoint = AcAttachmentPoint.acAttachmentPointTopCenter
                                        .TextString = TextVor & .TextString
                                        .Layer = Lineweight.AKNamen
                                        CAD.ASK_AnsichtSchreiben(Element, TextVor)
                                    End If
                            End Select
                        End With

                    Next Hilf
                End If
            Catch ex As Exception
                ' On any error, the entities created since LetztesIndex1 are deleted. If that
                ' deletion fails too, the function returns at once without restoring parameters or
                ' calling Fenster.EinAus.
                Try
                    LetztesIndex = CAD.LetztesElementIndex()
                    CAD.AuswahlsatzLöschen(LetztesIndex1, LetztesIndex)
                Catch ex1 As Exception
                    Return False
                End Try
            End Try
            ' Restores the parameters saved at the start, including OSMODE.
            CAD.AltParameterSetzen()
            Fenster.EinAus(Me, True, True)
            Return True
        End If
    End Function
    Private Sub DetailWahl_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles DetailWahl.MouseDoubleClick
        Ok()
    End Sub
    ''' <summary>
    ''' Detail counterpart of SchnittWahl_Click with two buttons. An unmatched sender name writes
    ''' nothing before the refresh.
    ''' </summary>
    Private Sub DetailWahl_Click(sender As System.Object, e As System.EventArgs) Handles DetailWahl1.Click, DetailWahl2.Click
        Select Case sender.name
            Case "DetailWahl1"
                Reg.Schreiben(Key, "DetailWahl", 1)
            Case "DetailWahl2"
                Reg.Schreiben(Key, "DetailWahl", 2)
        End Select
        DetailWahlSetzen()
    End Sub
    Private Sub DetailWahlSetzen()
        ' As in SchnittWahlSetzen, a stored value other than 1 or 2 clears both check marks.
        Dim Wahl As Short = CShort(Reg.Lesen(Key, "DetailWahl"))
        Select Case Wahl
            Case 1
                DetailWahl1.Checked = True
            Case Else
                DetailWahl1.Checked = False
        End Select
        Select Case Wahl
            Case 2
                DetailWahl2.Checked = True
            Case Else
                DetailWahl2.Checked = False
        End Select
    End Sub
    Private Sub DetailMasstab_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles DetailMasstab.SelectedIndexChanged
        ' Stored as DetailMaPos only while aktuall is True.
        If aktuall Then Reg.Schreiben(Key, "DetailMaPos", DetailMasstab.SelectedIndex)
    End Sub
End Class
End Namespace
