' Fills the grid L3 with one row per tolerance entry (nominal size, designation, then two value
' columns), writes that grid into the drawing as a table, opens the help page for the current
' mode, and passes focus state to Fenster on mouse movement. The setting read by Reg.Lesen(Key,
' "LW") decides whether the value columns hold deviations (0) or limit sizes (1). ListeInDWG draws
' whatever rows ListenToleranzenInListeSchreiben has already added to L3.
Namespace ZendeRo_Win_25
Partial Class Toleranzen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used as the first argument of every Reg.Lesen call in this class.
    ''' </summary>
    Public Const Key As String = "B_TO"

    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip

    ''' <summary>
    ''' Each call adds exactly one row to L3; if the "LW" setting is neither 0 nor 1, columns 2 and
    ''' 3 of that row stay empty.
    ''' </summary>
    Private Sub ListenToleranzenInListeSchreiben(ByVal Nennmaß As String, ByVal ToleranzBuchtaben As String, ByVal Qualität As String)
        Dim ToleranzElement As Definitionen.Toleranz
        Dim i As Short

        ' "+", "-" and "±" take Qualität as the numeric deviation itself; any other designation is
        ' looked up through Listen.ListenToleranzen.
        Select Case ToleranzBuchtaben
            Case "+"
                i = CShort(L3.Rows.Add)
                L3.Rows.Item(i).Cells.Item(0).Value = CSng(Nennmaß)
                L3.Rows.Item(i).Cells.Item(1).Value = Qualität
                Select Case Reg.Lesen(Key, "LW")
                    Case 0
                        L3.Rows.Item(i).Cells.Item(2).Value = CSng(Qualität)
                        L3.Rows.Item(i).Cells.Item(3).Value = 0
                    Case 1
                        ' Example: Nennmaß "20", Qualität "0.1" gives 0.1 and 0 with setting 0, or
                        ' 20.1 and 20 with setting 1. CSng parses with the current culture's
                        ' decimal separator.
                        L3.Rows.Item(i).Cells.Item(2).Value = CSng(Nennmaß) + CSng(Qualität)
                        L3.Rows.Item(i).Cells.Item(3).Value = CSng(Nennmaß)
                End Select

            Case "-"
                i = CShort(L3.Rows.Add)
                L3.Rows.Item(i).Cells.Item(0).Value = CSng(Nennmaß)
                L3.Rows.Item(i).Cells.Item(1).Value = Qualität
                Select Case Reg.Lesen(Key, "LW")
                    Case 0
                        L3.Rows.Item(i).Cells.Item(2).Value = 0
                        L3.Rows.Item(i).Cells.Item(3).Value = CSng(Qualität)
                    Case 1
                        L3.Rows.Item(i).Cells.Item(2).Value = CSng(Nennmaß)
                        L3.Rows.Item(i).Cells.Item(3).Value = CSng(Nennmaß) + CSng(Qualität)
                End Select

            Case "±"
                i = CShort(L3.Rows.Add)
                L3.Rows.Item(i).Cells.Item(0).Value = CSng(Nennmaß)
                L3.Rows.Item(i).Cells.Item(1).Value = Qualität
                Select Case Reg.Lesen(Key, "LW")
                    Case 0
                        ' Setting 0 removes every "±", while setting 1 drops only the first
                        ' character, so Qualität must start with "±". Example: Nennmaß 10, "±0.05"
                        ' gives 10.05 and 9.95.
                        L3.Rows.Item(i).Cells.Item(2).Value = CSng(Qualität.Replace("±", ""))
                        L3.Rows.Item(i).Cells.Item(3).Value = -CSng(Qualität.Replace("±", ""))
                    Case 1
                        L3.Rows.Item(i).Cells.Item(2).Value = CSng(Nennmaß) + CSng(Qualität.Substring(1))
                        L3.Rows.Item(i).Cells.Item(3).Value = CSng(Nennmaß) - CSng(Qualität.Substring(1))
                End Select

            Case Else

                ToleranzElement = Listen.ListenToleranzen(Nennmaß, ToleranzBuchtaben, Qualität)

                ' On a failed lookup, the row still shows size and designation, with "-" in both
                ' value columns.
                If ToleranzElement.Fehler Then
                    i = CShort(L3.Rows.Add)
                    L3.Rows.Item(i).Cells.Item(0).Value = ToleranzElement.Nennmaß
                    L3.Rows.Item(i).Cells.Item(1).Value = (ToleranzElement.ToleranzBuchtaben & CStr(ToleranzElement.Qualität))
                    L3.Rows.Item(i).Cells.Item(2).Value = "-"
                    L3.Rows.Item(i).Cells.Item(3).Value = "-"
                Else
                    i = CShort(L3.Rows.Add)
                    L3.Rows.Item(i).Cells.Item(0).Value = ToleranzElement.Nennmaß
                    L3.Rows.Item(i).Cells.Item(1).Value = (ToleranzElement.ToleranzBuchtaben & CStr(ToleranzElement.Qualität))
                    Select Case Reg.Lesen(Key, "LW")
                        Case 0
                            L3.Rows.Item(i).Cells.Item(2).Value = ToleranzElement.OberesAbmaß
                            L3.Rows.Item(i).Cells.Item(3).Value = ToleranzElement.UnteresAbmaß
                        Case 1
                            L3.Rows.Item(i).Cells.Item(2).Value = ToleranzElement.Größtmaß
                            L3.Rows.Item(i).Cells.Item(3).Value = ToleranzElement.Kleinstmaß
                    End Select
                End If
        End Select

    End Sub

    Private Sub ListeInDWG()
        Dim Abstand As Double = 3.5
        Dim Tag As String = "ASK|SYM"
        Dim Layer As String = "TOL_LISTE"

        ' The table is only written when ObjektSuchen returns 2. Otherwise nothing happens and the
        ' form stays visible.
        If CAD.ObjektSuchen(True) = 2 Then
            Fenster.EinAus(Me, False, True)
            CAD.ZurückAnfang()
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            ' The calls before and after this line form nested pairs (ZurückAnfang/ZurückEnde,
            ' BksSichernWsetzen/BksSetzen, AltParameterSichern/AltParameterSetzen). New steps
            ' should keep that nesting around Erstellen.
            Tabelle.Erstellen(L3, Abstand, Tag, Layer, "", 1.0)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fenster.EinAus(Me, True, True)
        End If
    End Sub

    Private Sub HilfeStarten()
        ' A checked mnuTsErw overrides the mode. Otherwise a "Wahl" value from 1 to 8 picks the
        ' page, and any other value opens none.
        If mnuTsErw.Checked Then
            Fu.HilfeDateiStart("toleranzen.htm")
        Else
            Select Case Reg.Lesen(Key, "Wahl")
                Case 1 ' Oben-Unten-Auswahl
                    Fu.HilfeDateiStart("toleranz_oben-unten.html")
                Case 2 ' Nur Oben-Auswahl
                    Fu.HilfeDateiStart("toleranz_nur_oben.html")
                Case 3 ' Nur Mitte-Auswahl
                    Fu.HilfeDateiStart("toleranz_nur_mitte.html")
                Case 4 ' Nur Unten-Auswahl
                    Fu.HilfeDateiStart("toleranz_nur_unten.html")
                Case 5
                    Fu.HilfeDateiStart("toleranz_entfernen.html")
                Case 6
                    Fu.HilfeDateiStart("toleranz-browser.html")
                Case 7
                    Fu.HilfeDateiStart("toleranz-liste.html")
                Case 8
                    Fu.HilfeDateiStart("toleranz-tabelle.html")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs on every mouse move over the form and passes whether the form currently holds focus.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseMove
        Call Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
