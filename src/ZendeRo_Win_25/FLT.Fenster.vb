Namespace ZendeRo_Win_25
Partial Friend Class FLT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GDT-Zeichen der Merkmale (Tag 2 bis 15 von mnuS2 bis mnuS15), des Durchmessers (Tag 2 von
    ''' mnuD) und der Materialbedingungen M, L, S (Tag 2 bis 4 von mnuM).
    ''' </summary>
    Private Const SymbolZeichen As String = "ucegkdfbajriht"
    ''' <summary>
    ''' GDT takes the character at position Tag minus 2, so Tag 3 on a condition picture gives "l"
    ''' and produces {\Fgdt;l}.
    ''' </summary>
    Private Const BedingungZeichen As String = "mls"

    ''' <summary>
    ''' Load restores the frame from the registry. It sets aktuall True only at the end, so the
    ''' TextChanged and BildSetzen handlers do not write the restored values back while the form is
    ''' filled.
    ''' </summary>
    Private Sub FLT_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The size limits are written on every load, not set as defaults. The width always ranges
        ' from 645 to 865 and the height is fixed at 370.
        Reg.Schreiben(Key, "Wmin", 645)
        Reg.Schreiben(Key, "Wmax", 865)
        Reg.Schreiben(Key, "Hmin", 370)
        Reg.Schreiben(Key, "Hmax", 370)
        ' 1 einfacher Rahmen (PE1), 2 Bezugsbuchstabe (PE2), 3 Rahmen mit Bezügen (PE3),
        ' 4 zwei Zeilen (PE3 und PE4).
        Reg.Vorgabe(Key, "Wahl", 3)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.FLS(0) & Definitionen.Programm.Überschrift
        WahlA1.Text = Sp.FLS(1)
        WahlA2.Text = Sp.FLS(2)
        WahlA3.Text = Sp.FLS(3)
        WahlA4.Text = Sp.FLS(4)
        EingabeZurückSetzen.Text = Sp.FLS(5)
        For Each Eintrag As ToolStripItem In mnuS.Items
            ' A menu caption comes from its Tag plus 6. Tag 0 gives Sp.FLS(6) and Tag 1 gives
            ' Sp.FLS(7), the same texts the mnuD and mnuM abort and empty entries use.
            Eintrag.Text = Sp.FLS(Eintrag.Tag + 6)
        Next
        mnuD_Ab.Text = Sp.FLS(6) : mnuD_Leer.Text = Sp.FLS(7) : mnuD_mD.Text = Sp.FLS(22)
        mnuM_Ab.Text = Sp.FLS(6) : mnuM_Leer.Text = Sp.FLS(7)
        mnuM_M.Text = Sp.FLS(23) : mnuM_L.Text = Sp.FLS(24) : mnuM_S.Text = Sp.FLS(25)

        ' Die Zeilenwerte stehen unter dem Namen ihres Feldes: Bilder mit dem Tag des gewählten
        ' Menüeintrags (1 = ohne), Textfelder mit ihrem Text.
        For Each Zeile As Panel In {PE1, PE2, PE3, PE4}
            For Each Feld As Control In Zeile.Controls
                If TypeOf Feld Is PictureBox Then
                    Reg.Vorgabe(Key, Feld.Name, 1)
                    ' The stored Tag is used directly as the index into the menu's Items, so item
                    ' index and Tag must agree. The default 1 picks the empty entry.
                    BildSetzen(Feld, Menü(Feld).Items(CInt(Reg.Lesen(Key, Feld.Name))))
                ElseIf TypeOf Feld Is TextBox Then
                    Reg.Vorgabe(Key, Feld.Name, "")
                    ' Because aktuall is still False here, Wert_TextChanged does not store this
                    ' text again.
                    Feld.Text = Reg.Lesen(Key, Feld.Name)
                End If
            Next
        Next

        Visible = False
        ' Without O_EI\mTT the form has no control box, so the help button is hidden as well.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsOK0.ToolTipText = Sp.FLS(27)
            mnuTsOK1.ToolTipText = Sp.FLS(28)
            mnuTMassStab.ToolTipText = Sp.Mass(7) & vbCrLf & Sp.Mass(8)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuTsErw.ToolTipText = Sp.A(25)
        Else
            ControlBox = False
            TT.Active = False
        End If

        WahlAK()
        WahlA.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        SC = Fu.MassStab(mnuTMassStab)
        Fenster.Anpassen(Me, Key, FensterArt)
        ' Only from here on do moves, choices and edits write to the registry.
        aktuall = True
    End Sub

    Private Sub FLT_HelpButtonClicked(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("formlagetoleranzen.htm")
    End Sub
    Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' While the window is pinned with mnuTsFix, ESC leaves it open.
        If Not mnuTsFix.Checked Then Close()
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

#Region "Art des Rahmens"
    Private Sub WahlA_Click(sender As Object, e As EventArgs) Handles WahlA1.Click, WahlA2.Click, WahlA3.Click, WahlA4.Click
        ' The new choice is stored first, and WahlAK reads it back, so the display always shows
        ' the registry value.
        Reg.Schreiben(Key, "Wahl", sender.Tag)
        WahlAK()
    End Sub
    Private Sub WahlA_DoubleClick(sender As Object, e As EventArgs) Handles WahlA1.DoubleClick, WahlA2.DoubleClick, WahlA3.DoubleClick, WahlA4.DoubleClick
        ' A double click on a frame type draws one frame right away, the same as mnuTsOK0.
        OK(0)
    End Sub
    Private Sub WahlAK()
        Dim X As Short = Reg.Lesen(Key, "Wahl")
        WahlA1.Checked = (X = 1)
        WahlA2.Checked = (X = 2)
        WahlA3.Checked = (X = 3)
        WahlA4.Checked = (X = 4)
        PE1.Visible = (X = 1)
        PE2.Visible = (X = 2)
        ' PE3 serves both types 3 and 4. Type 4 adds PE4 as the second row, matching Zeilen.
        PE3.Visible = (X >= 3)
        PE4.Visible = (X = 4)
    End Sub
    ''' <summary>
    ''' Die Zeilen, die der gewählte Rahmen zeigt (aus der Registry, weil das Fenster beim
    ''' Zeichnen ausgeblendet ist).
    ''' </summary>
    Private Function Zeilen() As Short()
        Select Case CShort(Reg.Lesen(Key, "Wahl"))
            Case 1 : Return {1}
            Case 2 : Return {2}
            Case 4 : Return {3, 4}
            ' Case Else covers type 3 and any stored value outside 1 to 4.
            Case Else : Return {3}
        End Select
    End Function
#End Region

#Region "Zeichen wählen"
    Private Function Menü(Bild As Control) As ContextMenuStrip
        ' PnS Merkmal, PnD1/PnD2 Durchmesser, PnM1 bis PnM5 Materialbedingung.
        Select Case Mid(Bild.Name, 3, 1)
            Case "S" : Return mnuS
            Case "D" : Return mnuD
            Case Else : Return mnuM
        End Select
    End Function

    Private Sub Bild_Click(sender As Object, e As EventArgs) Handles P1S.Click, P1D1.Click,
            P3S.Click, P3D1.Click, P3M1.Click, P3D2.Click, P3M2.Click, P3M3.Click, P3M4.Click, P3M5.Click,
            P4S.Click, P4D1.Click, P4M1.Click, P4D2.Click, P4M2.Click, P4M3.Click, P4M4.Click, P4M5.Click
        ' BildObj tells Eintrag_Click which picture the shared menu was opened for.
        BildObj = sender
        ' The menu opens just below the bottom-left corner of the clicked picture.
        Menü(sender).Show(sender, New Point(0, sender.Height))
    End Sub

    ''' <summary>
    ''' Ein Menüeintrag setzt Bild und Tag von BildObj; Tag 0 (Abbruch) lässt es, wie es ist.
    ''' </summary>
    Private Sub Eintrag_Click(sender As Object, e As EventArgs) Handles mnuS0.Click, mnuS1.Click, mnuS2.Click, mnuS3.Click,
            mnuS4.Click, mnuS5.Click, mnuS6.Click, mnuS7.Click, mnuS8.Click, mnuS9.Click, mnuS10.Click, mnuS11.Click,
            mnuS12.Click, mnuS13.Click, mnuS14.Click, mnuS15.Click, mnuD_Ab.Click, mnuD_Leer.Click, mnuD_mD.Click,
            mnuM_Ab.Click, mnuM_Leer.Click, mnuM_M.Click, mnuM_L.Click, mnuM_S.Click
        ' BildObj is Nothing until a picture has been clicked, and an entry with Tag "0" leaves
        ' the picture unchanged.
        If BildObj Is Nothing OrElse sender.Tag = "0" Then Exit Sub
        BildSetzen(BildObj, sender)
    End Sub

    Private Sub BildSetzen(Bild As Object, Eintrag As ToolStripItem)
        Bild.BackgroundImage = Eintrag.Image
        ' The copied Tag is what GDT later reads to pick the drawing character.
        Bild.Tag = Eintrag.Tag
        TT.SetToolTip(Bild, Eintrag.Text)
        ' The registry key is the picture name, which the loop in FLT_Load reads back on the next
        ' start.
        If aktuall Then Reg.Schreiben(Key, Bild.Name, Eintrag.Tag)
    End Sub

    Private Sub Wert_TextChanged(sender As Object, e As EventArgs) Handles T1W1.TextChanged, T1W3.TextChanged, T2W3.TextChanged,
            T3W1.TextChanged, T3W2.TextChanged, T3W3.TextChanged, T3W4.TextChanged, T3W5.TextChanged,
            T4W1.TextChanged, T4W2.TextChanged, T4W3.TextChanged, T4W4.TextChanged, T4W5.TextChanged
        ' Each text field is stored under its own name, the same key FLT_Load restores.
        If aktuall Then Reg.Schreiben(Key, sender.Name, sender.Text)
    End Sub

    Private Sub EingabeZurückSetzen_Click(sender As Object, e As EventArgs) Handles EingabeZurückSetzen.Click
        For Each Zeile As Panel In {PE1, PE2, PE3, PE4}
            For Each Feld As Control In Zeile.Controls
                ' Items(1) is the empty entry, so every Tag becomes 1 and GDT returns nothing.
                ' Since aktuall is True here, the reset is also written to the registry.
                If TypeOf Feld Is PictureBox Then BildSetzen(Feld, Menü(Feld).Items(1))
                If TypeOf Feld Is TextBox Then Feld.Text = ""
            Next
        Next
    End Sub
#End Region

#Region "Rahmen zeichnen"
    ''' <summary>
    ''' Der Text des Toleranzrahmens: je Zeile Merkmal, Toleranz 1, Toleranz 2, Bezug 1 bis 3,
    ''' getrennt durch %%v (Durchmesser und Materialbedingung als {\Fgdt;..}); Zeilen durch ^J.
    ''' Eine Zeile ohne jede Angabe entfällt.
    ''' </summary>
    Private Function ToleranzText() As String
        Dim Text As String = ""
        For Each n In Zeilen()
            ' For example, in row 3 with symbol Tag 2, T3W1 "0.1", M1 Tag 2 and everything else
            ' empty, the row reads {\Fgdt;u}%%v0.1{\Fgdt;m}%%v%%v%%v%%v.
            Dim Zeile As String = GDT(n & "S", SymbolZeichen) & "%%v" &
                GDT(n & "D1", "n") & Wert(n & "W1") & GDT(n & "M1", BedingungZeichen) & "%%v" &
                GDT(n & "D2", "n") & Wert(n & "W2") & GDT(n & "M2", BedingungZeichen) & "%%v" &
                Wert(n & "W3") & GDT(n & "M3", BedingungZeichen) & "%%v" &
                Wert(n & "W4") & GDT(n & "M4", BedingungZeichen) & "%%v" &
                Wert(n & "W5") & GDT(n & "M5", BedingungZeichen)
            ' A row made of only separators holds no entries and is skipped.
            If Zeile.Replace("%%v", "") = "" Then Continue For
            ' ^J goes only between rows, so a single row has no line break.
            If Text <> "" Then Text &= "^J"
            Text &= Zeile
        Next
        Return Text
    End Function
    ''' <summary>Das GDT-Zeichen des Bildes "P" &amp; Name: Tag 2 ist das erste Zeichen der Liste.</summary>
    Private Function GDT(Name As String, Zeichen As String) As String
        ' The recursive search finds the pictures inside the panels. A missing picture, or Tag 0
        ' or 1, yields no character.
        Dim Bild = Controls.Find("P" & Name, True)
        If Bild.Length = 0 OrElse CInt(Bild(0).Tag) < 2 Then Return ""
        Return "{\Fgdt;" & Zeichen.Substring(CInt(Bild(0).Tag) - 2, 1) & "}"
    End Function
    Private Function Wert(Name As String) As String
        ' Rows 1 and 2 lack some fields, for example T1W2. A field that is not found counts as
        ' empty.
        Dim Feld = Controls.Find("T" & Name, True)
        If Feld.Length = 0 Then Return ""
        Return Feld(0).Text.Trim
    End Function

    ''' <summary>
    ''' Fügt den Rahmen am gewählten Punkt auf dem Symbol-Layer ein; WieErstellen 1 wiederholt das
    ''' bis ESC. Rahmen wie Schweisszeichen.WahlStart.
    ''' </summary>
    Private Sub OK(WieErstellen As Short)
        Dim Text As String = ToleranzText()
        Dim Punkt As Object
        Dim MasSt As Double
        ' An empty frame returns before BricsCAD is started or the window is hidden.
        If Text = "" Then Exit Sub
        If Not CAD.Start(False) Then Exit Sub
        ' The window is hidden while points are picked and shown again at the end.
        Fenster.EinAus(Me, False)
        ' The pairs that follow, ZurückAnfang and ZurückEnde, BksSichernWsetzen and BksSetzen, and
        ' AltParameterSichern and AltParameterSetzen, are undone in reverse order after the loop.
        CAD.ZurückAnfang()

        CAD.StatusAnzeige(Sp.FLS(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        CAD.TextStyle_PM()
        ' Frames go on layer number 6 of the SY page.
        Layer.NummerSeiteErstellenSetzen(6, "SY", False, True, True)
        ' Paper space always uses scale 1; only model space takes the stored drawing scale.
        If BCadObj.ActiveDocument.ActiveSpace = BricscadDb.AcActiveSpace.acPaperSpace Then
            MasSt = 1
        Else
            MasSt = Fu.MassStab(mnuTMassStab)
        End If

        Do
            ' GetPoint returns Nothing when picking is cancelled, which ends the loop. With
            ' WieErstellen 0 the loop runs only once.
            Punkt = CAD.GetPoint(Nothing, Sp.FLS(26))
            If Punkt Is Nothing Then Exit Do
            ' The frame text runs along the X axis, and ScaleFactor scales the whole frame by
            ' MasSt.
            CAD.Bereich().AddTolerance(Text, Punkt, New Double() {1, 0, 0}).ScaleFactor = MasSt
        Loop While WieErstellen = 1

        CAD.StatusAnzeige("", False, True)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fenster.EinAus(Me, True)
    End Sub
#End Region

#Region "Werkzeugleiste"
    Private Sub mnuTMassStab_Click(sender As Object, e As EventArgs) Handles mnuTMassStab.Click
        ' This opens the scale window "O_MA" and passes this window's Key.
        Fenster.Starten("O_MA", Key)
    End Sub
    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        OK(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        OK(1)
    End Sub
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, FensterArt)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, FensterArt)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is False while the window minimizes, so Form_Move does not pass that move to
        ' Fenster.Schieben.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("formlagetoleranzen.htm")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, WahlA.MouseMove, mnuTS.MouseMove,
            mnuTMassStab.MouseMove, mnuTsAus.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsHilf.MouseMove,
            mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove
        ' Any mouse move over the form or its toolbar calls Fenster.InVordergrund, passing whether
        ' the form holds the focus.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub
#End Region

End Class
End Namespace
