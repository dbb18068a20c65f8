' Builds a 3D solid from the typed text in BricsCAD, either cut into a body (W = 1) or raised from
' it (W = 2). Load registers defaults and fills the controls from stored values, and every control
' handler writes its value back under Key once aktuall is true. Double-clicking Wahl or choosing
' one of the three insert menu items calls Erstellen. Erstellen brackets ae between
' Fu3D.ErstellenStart and Fu3D.erstellenEnde. ae turns each text line into regions by a LISP
' command, extrudes them, unions the outlines, subtracts the enclosed contours, and returns an
' Xdata string describing the text.
Imports System.ComponentModel
Imports System.Drawing.Text
Imports BricscadDb
Namespace ZendeRo_Win_25
Public Class Text3D : Inherits System.Windows.Forms.Form

  '''Sperreinstelllungen
  Public Const Key As String = "3_TE"

  ''' <summary>
  ''' False until Load has finished; handlers test it so that filling controls from stored values,
  ''' or moving and resizing the window by code, is not written back. WahlAktive and mnuTsMin clear
  ''' it briefly and restore it.
  ''' </summary>
  Public aktuall As Boolean

  Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

  ''' <summary>
  ''' Regions of the current text line with their bounding boxes; ae rebuilds it for every line.
  ''' </summary>
  Private RG As New List(Of RegionSatz)

  Private Sub Text3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
    Dim [OF] As Short
    Dim W As Short                            '= aktuelle Winkel-Richtung/ Format T3D
    Dim Inst As String                        '= Pfad Schriftart
    Dim ff As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

    ' Each name gets a default here, before its first Reg.Lesen further down.
    Reg.Vorgabe(Key, "L", 0)
    Reg.Vorgabe(Key, "T", 0)
    Reg.Vorgabe(Key, "Wmin", 300)
    Reg.Vorgabe(Key, "Wmax", 600)
    Reg.Vorgabe(Key, "Hmin", 500)
    Reg.Vorgabe(Key, "Hmax", 600)
    Reg.Vorgabe(Key, "W", 1)
    Reg.Vorgabe(Key, "TsErw", False)
    Reg.Vorgabe(Key, "TsFix", False)

    Reg.Vorgabe(Key, "TE_Ein", "ABC")
    Reg.Vorgabe(Key, "TE_H", 3.5)
    Reg.Vorgabe(Key, "TE_W", 0)
    Reg.Vorgabe(Key, "TE_ZA", 2)
    Reg.Vorgabe(Key, "TE_TT", 2)
    Reg.Vorgabe(Key, "TE_N", 15)
    Reg.Vorgabe(Key, "TE_BF", 1)
    Reg.Vorgabe(Key, "TE_SL", "ARIAL")
    Reg.Vorgabe(Key, "TE_BO", False)
    Reg.Vorgabe(Key, "TE_KU", False)

    ' Stored choice, 1 = cut in, 2 = raised; WahlAktive applies it further down.
    W = Reg.Lesen(Key, "W")

    Text = Sp.TE3(0) & Programm.Überschrift
    TE_HT.Text = "H"
    TE_WT.Text = "W"
    TE_NT.Text = "N"
    TE_ZAT.Text = "A"
    TE_BFT.Text = "BF"

    Ha.Text = Sp.AL3(0)
    Ma.Text = Sp.AL3(1)
    DezAnzeigeT.Text = Sp.AL3(4)

    Visible = False
    ' Tooltips, the control box and the video entry are only enabled when the shared option mTT is
    ' set.
    If Reg.Lesen("O_EI", "mTT") Then
      ControlBox = True

      TT.Active = True
      TT.SetToolTip(TE_HT, Sp.TE3(6))
      TT.SetToolTip(TE_H, Sp.TE3(6))
      TT.SetToolTip(TE_WT, Sp.TE3(7))
      TT.SetToolTip(TE_W, Sp.TE3(7))

      Wahl1.ToolTipText = Sp.TE3(1)
      Wahl2.ToolTipText = Sp.TE3(2)

      TE_BO.Text = Sp.TE3(11)
      TT.SetToolTip(TE_BO, Sp.TE3(4))
      TE_KU.Text = Sp.TE3(12)
      TT.SetToolTip(TE_KU, Sp.TE3(5))
      TT.SetToolTip(TE_NT, Sp.TE3(8))
      TT.SetToolTip(TE_N, Sp.TE3(8))
      TT.SetToolTip(TE_ZAT, Sp.TE3(9))
      TT.SetToolTip(TE_ZA, Sp.TE3(9))
      TT.SetToolTip(TE_BFT, Sp.TE3(10))
      TT.SetToolTip(TE_BF, Sp.TE3(10))

      TT.SetToolTip(InfoBild, Sp.A(67))

      mnuStVideo.ToolTipText = Sp.A(12)


      mnuTsErw.ToolTipText = Sp.A(25)
      mnuTsFix.ToolTipText = Sp.A(26)
      mnuTsOK0.ToolTipText = "Fügt den gewählten 3D²-Text in den Festkörper ein."
      mnuTsOK1.ToolTipText = "Fügt den gewählten 3D²-Text in den Festkörper mehrfach ein. Abbruch mit der ESC-Taste."
      mnuTsOk2.ToolTipText = "Ersetzt den gewählten Block in der Zeichnung durch den gewählten 3D²-Text."

      mnuTsMin.ToolTipText = Sp.A(27)
      mnuTsHilf.ToolTipText = Sp.A(28)
      mnuTsAus.ToolTipText = Sp.A(29)
      mnuStVideo.Visible = True
    Else
      ControlBox = False
      TT.Active = False
      mnuStVideo.Visible = False
    End If

    ' WahlAktive saves and restores aktuall, which is still False here, so no handler writes back
    ' during Load.
    WahlAktive(W)
    Wahl.Cursor = Cursors.Hand

    ' These assignments fire the ValueChanged handlers, but those return early while aktuall is
    ' False.
    TE_Ein.Text = Reg.Lesen(Key, "TE_Ein")
    TE_H.Value = Reg.Lesen(Key, "TE_H")
    TE_W.Value = Reg.Lesen(Key, "TE_W")
    TE_ZA.Value = Reg.Lesen(Key, "TE_ZA")
    TE_TT.Value = Reg.Lesen(Key, "TE_TT")
    TE_N.Value = Reg.Lesen(Key, "TE_N")
    TE_BF.Value = Reg.Lesen(Key, "TE_BF")

    Inst = Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\"
    ff = My.Computer.FileSystem.GetFiles(Inst, FileIO.SearchOption.SearchTopLevelOnly, "*.ttf")

    ' The font list holds the installed family names, while TE_SL.Text is restored from the stored
    ' name, which is saved in upper case.
    Dim fontsCollection As New InstalledFontCollection
    Dim LeA As Short = fontsCollection.Families.Length - 1
    For [OF] = 0 To LeA
      TE_SL.Items.Add(fontsCollection.Families([OF]).Name.ToString)
    Next

    TE_SL.Text = Reg.Lesen(Key, "TE_SL")
    TE_BO.Checked = Reg.Lesen(Key, "TE_BO")
    TE_KU.Checked = Reg.Lesen(Key, "TE_KU")
    ' Applies the stored font, bold and italic to the input box and sets whether N can be edited.
    EingabeÄndern()

    Ha.Checked = Reg.Lesen("O_EI", "Ha3D")
    Ma.Checked = Reg.Lesen("O_EI", "Ma3D")
    De.Value = Reg.Lesen("O_EI", "De3D")

    mnuTS.Cursor = Cursors.Hand
    mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
    mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

    Fu3D.HilfslinieEinAus(Ha)
    Fu3D.MittellinieEinAus(Ma)

    Call DezimalstellenAnzeigeEinstellen()

    ' aktuall is set only after Fenster.Anpassen, so size or position changes made while setting
    ' up the window are not stored.
    Fenster.Anpassen(Me, Key, 4)
    aktuall = True
  End Sub
  '''<summary> Hilfedaten aufrufen</summary>
  Private Sub Text3D_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
    Fu.HilfeDateiStart("3d2_text.html")
  End Sub

  Private Sub Übersicht_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    Fenster.WennMöglichSchließen(Me)
  End Sub
  Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
    ' While TsFix is checked, ESC leaves the form open.
    If mnuTsFix.Checked Then Exit Sub   'abbrechen verhindern
    Close()
  End Sub

  Private Sub Text3D_InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
    Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
  End Sub

  Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
    ' sperren wärend der Initialisierung
    If aktuall = True Then Call Fenster.Schieben(Me)
  End Sub

  Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    ' sperren wärend der Initialisierung
    If aktuall = True Then Fenster.GrößeSichern(Me, Key)
  End Sub

  Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
    ' Ha3D, Ma3D and De3D live in "O_EI", so the setting is shared with the other 3D forms.
    If Not aktuall Then Return
    ' Wert Speichern und Vorgabe einrichten
    Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
    ' Status anzeigen
    Call Fu3D.HilfslinieEinAus(Ha)
  End Sub

  Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
    If Not aktuall Then Return
    ' Wert Speichern und Vorgabe einrichten
    Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
    ' Status anzeigen
    Call Fu3D.MittellinieEinAus(Ma)
  End Sub

  ''' <summary>
  ''' The value is stored first because DezimalstellenAnzeigeEinstellen reads it back from Reg, not
  ''' from De.
  ''' </summary>
  Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
    If Not aktuall Then Return
    ' Wert Speichern und Vorgabe einrichten
    Reg.Schreiben("O_EI", "De3D", De.Value)

    DezimalstellenAnzeigeEinstellen()
  End Sub

  ''' <summary>
  ''' Same as mnuTsOK0: insert once.
  ''' </summary>
  Private Sub W_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.DoubleClick
    Call Erstellen(0)
  End Sub

  Private Sub W_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
    ' The Tag of Wahl1 or Wahl2 carries the mode number 1 or 2.
    WahlAktive(e.ClickedItem.Tag)
  End Sub

  ''' <summary>
  ''' Checks the menu item that matches W, shows its preview image, stores W and changes the tooltip
  ''' of the depth field T. For any value other than 1 or 2 both items are unchecked and no image is
  ''' loaded, but W is still stored.
  ''' </summary>
  Private Sub WahlAktive(ByVal W As Short)
    Dim WA As Boolean
    ' Index 0 belongs to Wahl1 (cut in), index 1 to Wahl2 (raised).
    Dim LG As Array = {False, False}


    WA = aktuall
    aktuall = False
    Select Case W
      Case 1
        LG(0) = True
        Fu.BildAnzeigen("Textvertieft3D.wmf", InfoBild, True, False)
      Case 2
        LG(1) = True
        Fu.BildAnzeigen("Texterhöht3D.wmf", InfoBild, True, False)
    End Select
    aktuall = WA

    Wahl1.Checked = LG(0)
    Wahl2.Checked = LG(1)

    Reg.Schreiben(Key, "W", W)

    Select Case W
      Case 1
        TE_TTT.Text = "T"
        TT.SetToolTip(TE_TTT, Sp.TE3(14))
        TT.SetToolTip(TE_TT, Sp.TE3(14))
      Case 2
        TE_TTT.Text = "T"
        TT.SetToolTip(TE_TTT, Sp.TE3(15))
        TT.SetToolTip(TE_TT, Sp.TE3(15))
    End Select
  End Sub
  Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
    Call Erstellen(0)
  End Sub
  Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
    Call Erstellen(1)
  End Sub
  Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
    Call Erstellen(2)
  End Sub

  Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
    If Not aktuall Then Return
    Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
    Fenster.Anpassen(Me, Key, 4)
  End Sub

  Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
    Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
    Fenster.Anpassen(Me, Key, 4)
  End Sub

  Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
    ' Clears aktuall around minimizing so the resulting Resize event does not store the minimized
    ' size.
    aktuall = False
    Me.WindowState = FormWindowState.Minimized
    aktuall = True
  End Sub

  Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
    Fu.HilfeDateiStart("3d2_text.html")
  End Sub

  Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
    Me.Close()
  End Sub


  Private Sub T_Eingabe_TextChanged(sender As Object, e As EventArgs) Handles TE_Ein.TextChanged
    If aktuall Then Reg.Schreiben(Key, "TE_Ein", TE_Ein.Text)
  End Sub

  Private Sub TE_H_ValueChanged(sender As Object, e As EventArgs) Handles TE_H.ValueChanged
    If aktuall Then
      Reg.Schreiben(Key, "TE_H", TE_H.Value)
      EingabeÄndern()
    End If
  End Sub

  Private Sub TE_TT_ValueChanged_1(sender As Object, e As EventArgs) Handles TE_TT.ValueChanged
    If aktuall Then Reg.Schreiben(Key, "TE_TT", TE_TT.Value)
  End Sub

  Private Sub TE_N_ValueChanged_1(sender As Object, e As EventArgs) Handles TE_N.ValueChanged
    If aktuall Then Reg.Schreiben(Key, "TE_N", TE_N.Value)
  End Sub

  Private Sub TE_W_ValueChanged_1(sender As Object, e As EventArgs) Handles TE_W.ValueChanged
    If aktuall Then Reg.Schreiben(Key, "TE_W", TE_W.Value)
  End Sub

  Private Sub TE_ZA_ValueChanged_1(sender As Object, e As EventArgs) Handles TE_ZA.ValueChanged
    If aktuall Then Reg.Schreiben(Key, "TE_ZA", TE_ZA.Value)
  End Sub

  Private Sub TE_BF_ValueChanged_1(sender As Object, e As EventArgs) Handles TE_BF.ValueChanged
    If aktuall Then Reg.Schreiben(Key, "TE_BF", TE_BF.Value)
  End Sub

  Private Sub TE_SL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TE_SL.SelectedIndexChanged
    If aktuall Then
      ' The font name is stored in upper case, matching the default "ARIAL".
      Reg.Schreiben(Key, "TE_SL", TE_SL.Text.ToUpper)
      EingabeÄndern()
    End If
  End Sub

  Private Sub TE_BO_CheckedChanged(sender As Object, e As EventArgs) Handles TE_BO.CheckedChanged
    If aktuall Then
      Reg.Schreiben(Key, "TE_BO", TE_BO.Checked)
      EingabeÄndern()
    End If
  End Sub

  Private Sub TE_KU_CheckedChanged(sender As Object, e As EventArgs) Handles TE_KU.CheckedChanged
    If aktuall Then
      Reg.Schreiben(Key, "TE_KU", TE_KU.Checked)
      EingabeÄndern()
    End If
  End Sub

  ''' <summary>
  ''' Shows the input text in the chosen font at a fixed 5 mm, independent of TE_H. F combines the
  ''' FontStyle flags Bold = 1 and Italic = 2, so bold italic gives 3. Any exception is shown in a
  ''' message box and not passed on.
  ''' </summary>
  Private Sub EingabeÄndern()
    Dim H As Double
    Dim F As Short

    H = 5              '= Schriftgröße Windows-Skalierung
    Try
      If TE_BO.Checked Then F = F + 1       'F = Darstellung
      If TE_KU.Checked Then F = F + 2
      TE_Ein.Font = New Font(TE_SL.Text, H, F, GraphicsUnit.Millimeter)

      ' Reads italic from Reg, not from the checkbox; the handlers store TE_KU before calling
      ' this, so both agree. N is locked while italic is on, and ae then records N as 0.
      If Reg.Lesen(Key, "TE_KU") Then
        TE_N.Enabled = False
        TE_NT.Enabled = False
      Else
        TE_N.Enabled = True
        TE_NT.Enabled = True
      End If
    Catch ex As Exception
      MsgBox(ex.Message, MsgBoxStyle.Information, Text)
    End Try
  End Sub

  Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
    ' Title, heading, description and player markup are passed as parallel one-element arrays.
    Video.Anzeigen(Text, {"BricsCAD Platinum und PM mechanical 3D²"},
      {"3D²-Texte in einen Festkörper einfügen und sie anschließend bearbeitet."},
      {"<iframe width=""984"" height=""723"" src=""https://www.youtube.com/embed/Eufx1GqWbl0"" title=""BricsCAD Platinum und PM mechanical 3D² (2)"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"})
  End Sub

  ''' <summary>
  ''' WieErstellen: 0 = insert once, 1 = insert repeatedly, 2 = replace a chosen block.
  ''' ErstellenStart returning -1 cancels. Otherwise the string built by ae is handed to
  ''' erstellenEnde together with the mode and InPl.
  ''' </summary>
  Private Sub Erstellen(WieErstellen As Short)
    Dim W As Short
    Dim T As String
    Dim InPl As Integer

    '    ° Reg.Lesen(key, "W") ............................  1 vertieft
    '                                                        2 erhöht
    '    ° WieErstellen ...................................  0 einfügen
    '                                                        1 Texte verschieben
    '                                                        2 Text ändern

    W = CInt(Reg.Lesen(Key, "W"))
    InPl = Fu3D.ErstellenStart(Me, mnuTsFix)
    If InPl = -1 Then Exit Sub

    Dim ES001 As Double
    ES001 = Reg.Lesen("O_EI", "MlÜs")
    T = ae(ES001, "E")

    Fu3D.erstellenEnde(Me, WieErstellen, T, InPl)
  End Sub
  ''' <summary>
  ''' Disables object snaps and reads the parameters. Each text line is placed, exploded and
  ''' converted into regions by a LISP command, and the regions are extruded into one solid dat. The
  ''' solid's layer is set from the mode. Any exception ends in the empty outer Catch, and the
  ''' function then returns Nothing.
  ''' </summary>
  Private Function ae(MUb As Double, Art As String) As String
    Const eh As Boolean = True
    Dim G As Double                           '= Schriftgröße Windows-Skalierung
    Dim pT As String                          '= Text vertieft / erhöht
    Dim Inst As String                        '= Pfad Schriftart
    Dim i As Integer                          '= diverse Zähler
    Dim T As String                           '= Text
    Dim ST As Single                          '= Startpunkt Text
    Dim See As Integer                        '= eigene Entitys
    Dim Eee As Integer                        '= eigene Entitys
    Dim HO As Single
    Dim Höhe As Double
    Dim Fett As Double
    Dim Knick As Double
    Dim BreiteF As Double
    Dim Zeichen As Double
    Dim A As Double
    Dim BF As Double
    Dim ZAbs As Double
    Dim NAbs As Double
    Dim W As Integer
    Dim TT As Double
    Dim TFe As Integer                        'Texte auflisten
    Dim [OF] As Integer

    ' Only rows 0 to 5 are filled: the origin, the four corners of the solid's box, and a move
    ' target.
    Dim Pu(5000, 3) As Double
    Dim Zä As Double                          ' PunkteZähler（Array）
    Dim Sch As Array
    Dim dat, Auswahl As Object
    Dim BO As Object = Nothing
    Dim BU As Object = Nothing
    Dim boT As Object = Nothing
    Dim Txt As String = Nothing

    Try


      StatusAnzeige(Sp.A(38), False, True)
      ' Object snaps are switched off so the points sent with the commands are not snapped to
      ' geometry.
      ParameterSet("OSMODE", 0)
      ParameterSet("3DOSMODE", 0)

      pT = TE_SL.Text
      Höhe = TE_H.Value
      If TE_BO.Checked Then Fett = 1 Else Fett = 0
      If TE_KU.Checked Then Knick = 1 Else Knick = 0
      BreiteF = TE_ZA.Value
      TT = TE_TT.Value

      ' With italic on, N is recorded as 0, matching the locked field in EingabeÄndern.
      If Reg.Lesen(Key, "TE_KU") Then
        Zeichen = 0
      Else
        Zeichen = TE_N.Value
      End If

      ' TE_W in degrees becomes radians and is passed to AddExtruded. Enclosed contours use -ZAbs.
      ZAbs = Fu.GradInBogenmass(TE_W.Value)
      BreiteF = (TE_ZA.Value)
      BF = TE_BF.Value
      TT = TE_TT.Value

      W = Reg.Lesen(Key, "W")
      ' For cut-in text the depth is negated so the extrusion runs the other way; the Xdata stores
      ' Math.Abs(TT).
      If W = 1 Then TT = -TT

      dat = Nothing
      RG.Clear()


      ' The text style is set up once from the font and field values before any line is placed.
      Call TextStyleErstellen(TE_SL.Text, Höhe, TE_BO.Checked, TE_KU.Checked, TE_N.Value, TE_BF.Value)

      ' Splitting on CR leaves LF at the start of later lines. "AB" CRLF CRLF "C" gives "AB", LF
      ' and LF"C". The lone LF is skipped but still moves ST, and LF"C" has its LF trimmed.
      Sch = TE_Ein.Text.Split(Chr(13))


      For i = 0 To Sch.Length - 1
        If Sch(i) <> Chr(10) Then

          ' Index of the last drawing entity before the command; together with Eee it brackets the
          ' entities the command creates.
          See = LetztesElementIndex()
          ' The LISP string sets ZENDERO_TEMP current and switches it off, places one text line
          ' at (0, ST, 0), explodes it with _TXTEXP and turns the resulting POLYLINEs on that
          ' layer into regions. Backslashes and quotes are escaped so the line stays a valid LISP
          ' string, and a decimal comma in ST becomes a point for LISP.
          T = "(Command ""_-LAYER"" ""_S"" ""0"" ""_M"" ""ZENDERO_TEMP""  ""_OFF"" ""ZENDERO_TEMP"" ""_Y""  """")" &
                    "(Command""_TEXT"" (LIST 0 " & ST.ToString.Replace(",", ".") & " 0) ""0"" """ & Sch(i).ToString.Trim(Chr(10)).Replace("\", "\\").Replace("""", "\""") & """)" &
                    "(Command ""_LAYER""""_ON"" ""ZENDERO_TEMP""""""""_TXTEXP""(ENTLAST)""""""_LAYER""""_OFF"" ""ZENDERO_TEMP"""""""""")" &
                    "(setq as(ssget""X""'((0 . ""POLYLINE"")(8 . ""ZENDERO_TEMP""))))" &
                    "(command""_REGION""as"""")"
          CommandSend(T, True, False)

          ' ST starts at 0 and drops by height plus line spacing per line. With H = 3.5 and A = 2,
          ' the lines sit at 0, -5.5 and -11.
          ST = ST - Höhe - BreiteF
          Eee = LetztesElementIndex()

          Auswahl = AuswahlSatzErstellen(See, Eee)

          RG.Clear()
          For [OF] = 0 To Auswahl.Count - 1
            BO = Nothing
            BU = Nothing
            ' BO receives the lower-left and BU the upper-right corner of the region's box.
            Auswahl.Item([OF]).GetBoundingBox(BO, BU)

            Dim obj As AcadRegion = Auswahl.item([OF])
            RG.Add(New RegionSatz With {.Xmin = BO(0), .Ymin = BO(1),
                                        .Xmax = BU(0), .Ymax = BU(1),
                                        .obj = obj})
          Next

          ' Sorting by Xmin puts a glyph's outer outline before its inner contours; for "O" the
          ' outer ring starts further left than the counter.
          RG.Sort(AddressOf KleinsterXminAlsErster)

          ' The first region of the first line becomes the base solid; later lines union their
          ' first region into it.
          If dat Is Nothing Then
            dat = AddExtruded(RG(0).obj, TT, ZAbs)
            If dat Is Nothing Then Exit Function
          Else
            boT = AddExtruded(RG(0).obj, TT, ZAbs)
            If boT Is Nothing Then Exit Function
            Union3D(dat, boT)
          End If

          Try
            For [OF] = 1 To RG.Count - 1
              ' The For limit is evaluated only once, so this guard stops the loop after regions
              ' have been removed.
              If [OF] > RG.Count - 1 Then Exit For
              ' A region whose box lies strictly inside the previous region's box is a hole. It is
              ' extruded with the opposite taper, subtracted, removed, and the index is stepped
              ' back so the next region is tested against the same outline. For "B", both counters
              ' are compared with the outer outline this way.
              If RG([OF] - 1).Xmax >= RG([OF]).Xmax Then
                If (RG([OF] - 1).Xmax > RG([OF]).Xmax And
                  RG([OF] - 1).Ymax > RG([OF]).Ymax And
                  RG([OF] - 1).Xmin < RG([OF]).Xmin And
                  RG([OF] - 1).Ymin < RG([OF]).Ymin) Then
                  boT = AddExtruded(RG([OF]).obj, TT, -ZAbs)
                  If boT Is Nothing Then Exit Function
                  Subtraction3D(dat, boT)
                  RG.Remove(RG([OF]))
                  [OF] -= 1
                Else
                  boT = AddExtruded(RG([OF]).obj, TT, ZAbs)
                  If boT Is Nothing Then Exit Function
                  Union3D(dat, boT)
                End If
              Else
                boT = AddExtruded(RG([OF]).obj, TT, ZAbs)
                If boT Is Nothing Then Exit Function
                Union3D(dat, boT)
              End If
            Next
          Catch ex As Exception
            ' Rethrown to the outer Catch, which ends ae without a result.
            Throw
          End Try

        Else
          ST = ST - Höhe - BreiteF
        End If
      Next

      Layer.NummerSeiteErstellenSetzen(7, "3E", True, True, True)
      BO = Nothing
      BU = Nothing
      ' The rectangle uses the solid's box at z = 0. Rows 1 to 4 hold the corners (minX,maxY),
      ' (maxX,maxY), (maxX,minY) and (minX,minY).
      dat.GetBoundingBox(BO, BU)
      Pu(0, 0) = 0
      Pu(0, 1) = 0
      Pu(0, 2) = 0
      Pu(1, 0) = BO(0)
      Pu(1, 1) = BU(1)
      Pu(1, 2) = Pu(0, 2)
      Pu(2, 0) = BU(0)
      Pu(2, 1) = BU(1)
      Pu(2, 2) = Pu(0, 2)
      Pu(3, 0) = BU(0)
      Pu(3, 1) = BO(1)
      Pu(3, 2) = Pu(0, 2)
      Pu(4, 0) = BO(0)
      Pu(4, 1) = BO(1)
      Pu(4, 2) = Pu(0, 2)
      Pu(5, 0) = Pu(0, 0)
      Pu(5, 1) = Pu(0, 1)
      ' Row 5 differs from row 0 only by z = TT. It is passed with row 0 to MoveObjekt for the
      ' second rectangle.
      Pu(5, 2) = TT
      AddLwPolyline(Pu, 1, 4, True)
      boT = AddLwPolyline(Pu, 1, 4, True)
      MoveObjekt(boT, Pu, 0, 5)

      ' Cut-in text goes to layer BIM_SUBTRACT with tag Art & "1"; raised text stays on layer 0
      ' with tag Art & "2". Any other W restores the entities from See to the last one and returns
      ' Nothing.
      Select Case W
        Case 1
          dat.Layer = "BIM_SUBTRACT"
          StatusAnzeige(Sp.TE3(0), False, True)
          ' Line breaks become "^" and spaces become no-break spaces so the text is stored as one
          ' token. Unused name/value slots are filled with "" and -1.
          ae = Fu3D.StrXdata(Art & "1", "TEXT negativ",
                        TE_Ein.Text.Replace(Chr(13) & Chr(10), "^").Replace(Chr(32), ChrW(160)),
                        pT, "H", Höhe, "F", Fett, "K", Knick,
                        "T", Math.Abs(TT), "N", Zeichen,
                        "W", ZAbs, "A", BreiteF, "B", BF,
                        "", -1, "", -1, "", -1,
                        "", -1, "", -1, "", -1,
                        "", -1)

        Case 2
          dat.Layer = "0"
          StatusAnzeige(Sp.TE3(0), False, True)
          ae = Fu3D.StrXdata(Art & "2", "TEXT positiv",
                        TE_Ein.Text.Replace(Chr(13) & Chr(10), "^").Replace(Chr(32), ChrW(160)),
                        pT, "H", Höhe, "F", Fett, "K", Knick,
                        "T", Math.Abs(TT), "N", Zeichen,
                        "W", ZAbs, "A", BreiteF, "B", BF,
                        "", -1, "", -1, "", -1,
                        "", -1, "", -1, "", -1,
                        "", -1)
        Case Else
          Eee = LetztesElementIndex()
          Layer.Tempholen(Nothing, See, Eee)
      End Select

    Catch ex As Exception

    End Try

  End Function

  ''' <summary>
  ''' Comparer for List.Sort that orders regions by ascending Xmin; equal Xmin counts as equal.
  ''' </summary>
  Private Function KleinsterXminAlsErster(a As RegionSatz, b As RegionSatz) As Integer
    Select Case a.Xmin
      Case b.Xmin
        Return 0
      Case Is < b.Xmin
        Return -1
      Case Else
        Return 1
    End Select
  End Function

  ''' <summary>
  ''' 2D bounding box of one region plus the region object, filled in ae.
  ''' </summary>
  Public Structure RegionSatz
    Dim Xmin As Single
    Dim Xmax As Single
    Dim Ymin As Single
    Dim Ymax As Single
    Dim obj As Object
  End Structure

  Public Structure PolySatz
    Dim Koordinaten() As Double
    Dim AnzahlDerElemente As Short
    Dim obj As Object
  End Structure

  ''' <summary>
  ''' Applies the stored decimal-place count from "O_EI" to all six numeric fields.
  ''' </summary>
  Public Sub DezimalstellenAnzeigeEinstellen()
    Dim pnk As Decimal
    pnk = Reg.Lesen("O_EI", "De3D")

    TE_H.DecimalPlaces = Convert.ToInt32(pnk)
    TE_TT.DecimalPlaces = Convert.ToInt32(pnk)
    TE_N.DecimalPlaces = Convert.ToInt32(pnk)
    TE_W.DecimalPlaces = Convert.ToInt32(pnk)
    TE_ZA.DecimalPlaces = Convert.ToInt32(pnk)
    TE_BF.DecimalPlaces = Convert.ToInt32(pnk)
  End Sub

  ''' <summary>
  ''' Moving the mouse over the form or its menus passes the form and its focus state to
  ''' Fenster.InVordergrund.
  ''' </summary>
  Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles TE_Ein.MouseMove, mnuTS.MouseMove, Wahl1.MouseMove, Wahl2.MouseMove,
      Me.MouseMove, Wahl.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove,
      mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuStVideo.MouseMove
    Fenster.InVordergrund(Me, Me.ContainsFocus)
  End Sub

End Class
End Namespace
