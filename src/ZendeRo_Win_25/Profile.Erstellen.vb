Imports BricscadDb
Imports System.Math

Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the selected profile section in the CAD drawing, then finishes it as WieErstellen
    ''' chooses. 0 inserts a block and 1 inserts it mirrored. 2 hands the section to Block.Tauschen.
    ''' 3 opens a mitre dialog and, on OK, moves, rotates and slices the solid before inserting it.
    ''' 4 extrudes the section along a picked polyline. Any other value leaves the drawn entities as
    ''' they are. The steps run in a fixed order: guards, saving the CAD state, reading inputs,
    ''' building the label, drawing one view, the ending, then restoring the saved state and
    ''' re-enabling the form.
    ''' </summary>
    Private Sub Erstellen(WieErstellen As Int16)
        ' Returns at once while the OK menu item is disabled, before the CAD connection is
        ' touched.
        If mnuTsOK1.Enabled = False Then Exit Sub
        ' Only a selected node of L that carries no Tag leads on; a node with a Tag ends the call
        ' here, before any CAD work.
        If L.SelectedNode.Tag IsNot Nothing Then Exit Sub
        ' If the CAD connection fails, the method leaves before any state is saved or the form is
        ' disabled, so there is nothing to restore.
        If CAD.Start(True, True, Nothing) = False Then Exit Sub
        ' These three save steps pair with AltParameterSetzen, BksSetzen and ZurückEnde, which run
        ' in reverse order at the end and in every paper-space guard below. Any new exit added
        ' after this point must make the same three calls before Exit Sub, or the saved state is
        ' never put back.
        CAD.ZurückAnfang()
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        ' The form stays disabled while drawing. Each Exit Sub below calls Fenster.EinAus(Me,
        ' True, True) first.
        Fenster.EinAus(Me, False, True)
        ' X and Y come from the first two input fields. They feed the FL and VK views, and Y is
        ' also the second argument of the RO04 to RO06 and HP side views.
        Dim X, Y As Double
        ' GrößeZ is the length handed to every drawing call. It is negated for 3D views and set to
        ' 0 for extrusion. GrößeX is used only by RD and RO01 to RO03. GrößeY is drawn by RO01 to
        ' RO03 and appears in the labels of all RO keys.
        Dim GrößeX, GrößeY, GrößeZ As Double
        ' Br and Hö are set by the label Select and saved to the registry as X and Y. The mitre
        ' and extrusion branches read them back from there, not from these variables.
        Dim Br, Hö As Double
        Dim I, I1, E, K As Integer
        Dim Drehung As Int16
        ' N is the first argument of every drawing call in the view Select.
        Dim N(2) As Double
        ' Pkt is filled only in the extrusion branch.
        Dim Pkt(2) As Double
        ' P holds eight 3D points with x, y and z in columns 0 to 2. Rows 0 to 3 form the wall at
        ' the previous path vertex and rows 4 to 7 the wall at the current one.
        Dim P(7, 3) As Double
        ' OFS goes through CShort when it is passed to Block.Einfügen, so it must stay within the
        ' Short range. The views set only 0 and 270.
        Dim OFS As Double = 0
        ' LKey decides both the label (first four characters) and the drawing view (full key)
        ' below.
        LKey = Reg.Lesen(Key, "Lkey")
        ' The three O_EI registry values are passed unchanged to every drawing call in the view
        ' Select.
        Dim AbMlVoll As Double = Reg.Lesen("O_EI", "AbVollBem")
        Dim AbMlHalb As Double = Reg.Lesen("O_EI", "AbBemBem")
        Dim AbMlWinkelÖ As Double = Reg.Lesen("O_EI", "MlÜs")

        ' Each input control's Value goes through CType to Double. Eingabe_0 and Eingabe_1 are
        ' read again as Br and Hö for the FL and VK labels, and Eingabe_3 for the RD and RO
        ' labels.
        X = CType(Eingabe_0.Value, Double)
        Y = CType(Eingabe_1.Value, Double)
        GrößeZ = CType(Eingabe_2.Value, Double)
        GrößeX = CType(Eingabe_3.Value, Double)
        GrößeY = CType(Eingabe_4.Value, Double)

        Dim obj() As Object = Nothing
        ' Temp2 only serves to reach the first selected row of L2.
        Dim Temp2 As DataGridViewSelectedRowCollection

        ' Index of the last entity before anything is drawn. The entities after it, up to E, are
        ' taken as the new profile by every ending below, so this must be read before the first
        ' drawing call.
        I = CAD.LetztesElementIndex
        ' TP collects the part number and the size text that the endings pass to Block.Einfügen or
        ' Block.Tauschen. The extrusion ending does not use it.
        Dim TP As Definitionen.ProfDaten : TP.TeileNr = ""
        TP.Maß = ""
        ' ausrichtung (45) and PolyEin (False) are fixed here. They are passed to every drawing
        ' call except RechteckRohr3D, RechteckRohr3DRadius and Rohr3D, which do not take them.
        Dim ausrichtung As Double = 45
        Dim PolyEin As Boolean = False

        TP.TeileNr = "" : TP.Maß = ""
        ' obj receives the trimmed text of every cell in the first selected row, so obj(0) is the
        ' first column. ReDim makes one slot more than there are cells, and that last slot stays
        ' Nothing. With no selected row, or a cell whose Value is Nothing, the exception is caught
        ' and obj stays Nothing or partly filled. Every profile that reads obj needs a selected
        ' row.
        Try
            Temp2 = L2.SelectedRows
            ReDim obj(Temp2(0).Cells.Count)
            For I1 = 0 To Temp2(0).Cells.Count - 1 : obj(I1) = Temp2(0).Cells.Item(I1).Value.ToString.Trim : Next
        Catch ex As Exception
        End Try
        ' Only the first four characters of LKey are used here, so the label is the same for every
        ' view of a profile. LKey must be at least four characters long. When no case matches, Br
        ' and Hö stay 0 and TeileNr and Maß stay empty.
        Select Case LKey.Substring(0, 4)
            ' For FL01 to FL04, Br and Hö come from the first two input fields, the same ones as X
            ' and Y. Maß joins width, height and length with "x", and TeileNr is the same for all
            ' four views.
            Case "FL01", "FL02", "FL03", "FL04"
                ' The value goes through its string form and back to Double, using the current
                ' culture.
                Br = CType(Eingabe_0.Value.ToString, Object)
                Hö = CType(Eingabe_1.Value.ToString, Object)
                TP.TeileNr = "ASK|FL" : TP.Maß = Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(Hö) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' FL05 reads width and height from columns 1 and 2 of the selected table row instead
            ' of the input fields, and Maß gets the prefix "FL ".
            Case "FL05"
                ' The table cells are strings. Assigning them to Double converts them with the
                ' current culture.
                Br = obj(1) : Hö = obj(2)
                TP.TeileNr = "ASK|000755F" : TP.Maß = "FL " & Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(Hö) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' Square bar: only the first input field is read and Hö copies Br. Maß holds the two
            ' sides only, without the length.
            Case "VK01", "VK02", "VK03"
                Br = CType(Eingabe_0.Value.ToString, Object)
                Hö = Br
                TP.TeileNr = "ASK|4KT" : TP.Maß = Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(Hö)
            ' The hexagon label holds the table width and the length. The derived corner width in
            ' Hö is not shown and only goes to the registry as Y.
            Case "SK01"
                Br = obj(1)
                ' Converts the width across flats into the width across corners by dividing by cos
                ' 30°. For example, Br 20 gives 20 / 0.8660 = 23.09.
                Hö = Br / 2 / Cos(30 * 2 * PI / 360) * 2
                TP.TeileNr = "ASK|6KT" : TP.Maß = Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' Round bar: Br is read from Eingabe_3, the field that also gives GrößeX, and Maß
            ' shows Br and the length.
            Case "RD01", "RD02", "RD03"
                Br = CType(Eingabe_3.Value.ToString, Object)
                Hö = Br
                TP.TeileNr = "ASK|RD" : TP.Maß = Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' RO01 to RO03 also take Br from Eingabe_3 and add GrößeY and GrößeZ to Maß.
            Case "RO01", "RO02", "RO03"
                Br = CType(Eingabe_3.Value.ToString, Object)
                Hö = Br
                TP.TeileNr = "ASK|RO" : TP.Maß = Br & "x" & Fu.NachKommaNullEntfernen(GrößeY) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' RO04 to RO06 differ from each other only in TeileNr. All three build Maß with the
            ' prefix "Ro " from the same three values.
            Case "RO04"
                Br = CType(Eingabe_3.Value.ToString, Object)
                Hö = Br
                TP.TeileNr = "ASK|002448" : TP.Maß = "Ro " & Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(GrößeY) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "RO05"
                Br = CType(Eingabe_3.Value.ToString, Object)
                Hö = Br
                TP.TeileNr = "ASK|002458" : TP.Maß = "Ro " & Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(GrößeY) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "RO06"
                Br = CType(Eingabe_3.Value.ToString, Object)
                Hö = Br
                TP.TeileNr = "ASK|000755R" : TP.Maß = "Ro " & Fu.NachKommaNullEntfernen(Br) & "x" & Fu.NachKommaNullEntfernen(GrößeY) & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' From here on, the table profiles put the trimmed text of L1 into Maß in place of the
            ' numbers, followed by the length. US01 and US02 differ only in TeileNr.
            Case "US01"
                Br = CType(obj(1).ToString, Object)
                Hö = CType(obj(2).ToString, Object)
                TP.TeileNr = "ASK|001026" : TP.Maß = "U " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "US02"
                Br = CType(obj(1).ToString, Object)
                Hö = CType(obj(2).ToString, Object)
                TP.TeileNr = "ASK|000755U" : TP.Maß = "U " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' LS01 takes the width from column 1 and the height from column 2.
            Case "LS01"
                Br = CType(obj(1).ToString, Object)
                Hö = CType(obj(2).ToString, Object)
                TP.TeileNr = "ASK|001028" : TP.Maß = "L " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "LS02"
                ' Here column 2 is the width and column 1 the height, the reverse of LS01.
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001029" : TP.Maß = "L " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "LS03"
                Br = CType(obj(1).ToString, Object)
                ' Both sides come from column 1, so the profile is treated as square for Br and
                ' Hö.
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001022" : TP.Maß = "L " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' LS04 uses the same column order as LS02.
            Case "LS04"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|000755L" : TP.Maß = "L " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' The HP keys assign the cells without ToString. HP01, HP03 and HP05 use column 1 for
            ' both sides, while HP02, HP04 and HP06 use columns 1 and 2. HP01 and HP02 share a
            ' TeileNr, as do HP03 and HP04, and Maß has no prefix.
            Case "HP01"
                Br = obj(1)
                Hö = obj(1)
                TP.TeileNr = "ASK|059411" : TP.Maß = L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "HP02"
                Br = obj(1)
                Hö = obj(2)
                TP.TeileNr = "ASK|059411" : TP.Maß = L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "HP03"
                Br = obj(1)
                Hö = obj(1)
                TP.TeileNr = "ASK|059410" : TP.Maß = L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "HP04"
                Br = obj(1)
                Hö = obj(2)
                TP.TeileNr = "ASK|059410" : TP.Maß = L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "HP05"
                Br = obj(1)
                Hö = obj(1)
                TP.TeileNr = "ASK|000755RV" : TP.Maß = L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "HP06"
                Br = obj(1)
                Hö = obj(2)
                TP.TeileNr = "ASK|000755RR" : TP.Maß = L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' TS01 and TS02 use column 1 for both sides.
            Case "TS01"
                Br = CType(obj(1).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|059051" : TP.Maß = "TPS " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "TS02"
                Br = CType(obj(1).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001024" : TP.Maß = "T " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' TS03 and TS04 take the width from column 2 and the height from column 1 and use the
            ' prefix "TB ". TS03 has the same TeileNr as TS02.
            Case "TS03"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001024" : TP.Maß = "TB " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "TS04"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|000755T" : TP.Maß = "TB " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            ' Every IH and IT key has the TeileNr "ASK|001025" and the same column order: width
            ' from column 2 and height from column 1. They differ only in the prefix of Maß.
            Case "IH01"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "½I " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IH02"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "½IPE " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IH03"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "½IPBI " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IH04"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "½IPB " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IH05"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "½IPBv " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT01"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "I " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT02"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPE " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT03"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPEo " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT04"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPEv " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT05"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPEa " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT06"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPEII " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT07"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPEI " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT08"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPB " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
            Case "IT09"
                Br = CType(obj(2).ToString, Object)
                Hö = CType(obj(1).ToString, Object)
                TP.TeileNr = "ASK|001025" : TP.Maß = "IPBv " & L1.Text.Trim & "x" & Fu.NachKommaNullEntfernen(GrößeZ)
        End Select

        ' These writes come before any 3D guard can exit, so a 3D view refused in paper space
        ' still updates X and Y for this Key. The values are written with ToString, so the stored
        ' text follows the current culture.
        Reg.Schreiben(Key, "X", Br.ToString)
        Reg.Schreiben(Key, "Y", Hö.ToString)
        ' Radius is a quarter of the smaller side. For example, Br 40 and Hö 20 give 5.
        Dim Radius As Double = Min(Br, Hö) / 4
        ' In extrusion mode the section is drawn with zero length. The length comes from the path
        ' instead.
        If WieErstellen = 4 Then GrößeZ = 0
        ' The full key selects the view. The plain four-character keys (FL01 to FL04, VK, RD and
        ' RO01 to RO03) name the view themselves. The other keys carry a two-digit view suffix
        ' after the table key, for example FL0501 to FL0504.
        Select Case LKey
            ' FL01 draws the top view from X and Y, with 0 as the fifth argument.
            Case "FL01"
                OFS = 0
                FU_Proflie.DraufsichtRechteckRohr(N, X, Y, GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ)
            ' FL02 and FL03 call the same side-view routine. FL03 passes Y first and X second, so
            ' the same routine draws the other pair of sides.
            Case "FL02"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, X, Y, GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "FL03"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, Y, X, GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "FL04"
                OFS = 0
                ' 3D views are refused in paper space. This guard restores the saved parameters
                ' and UCS and re-enables the form before leaving. The same guard appears in every
                ' 3D case.
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                ' 3D calls pass the length negated. Drehung records the orientation that the mitre
                ' branch reads back.
                FU_Proflie.RechteckRohr3D(N, X, Y, -GrößeZ, 0, AbMlVoll, AbMlHalb, AbMlWinkelÖ)
                Drehung = 1
            ' The FL05 views repeat FL01 to FL04, with table columns 1 and 2 in place of X and Y,
            ' and in the same swapped order for the third view.
            Case "FL0501"
                OFS = 0
                FU_Proflie.DraufsichtRechteckRohr(N, obj(1), obj(2), GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ)
            Case "FL0502"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), obj(2), GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "FL0503"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(2), obj(1), GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            ' FL0504 does not set OFS, so it keeps its starting value 0.
            Case "FL0504"
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3D(N, obj(1), obj(2), -GrößeZ, 0, AbMlVoll, AbMlHalb, AbMlWinkelÖ)
                Drehung = 1
            ' VK passes X for both sides and never reads Y.
            Case "VK01"
                OFS = 0
                FU_Proflie.DraufsichtRechteckRohr(N, X, X, GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ)
            Case "VK02"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, X, X, GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "VK03"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3D(N, X, X, -GrößeZ, 0, AbMlVoll, AbMlHalb, AbMlWinkelÖ)
                Drehung = 1

            ' The hexagon views pass only the table width from column 1. The view code string
            ' chooses the view: DR, S1, S2 and 3D for suffixes 01 to 04.
            Case "SK0101"
                OFS = 0
                FU_Proflie.SechskantZeichnen(N, obj(1), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR")
            Case "SK0102"
                OFS = 0
                FU_Proflie.SechskantZeichnen(N, obj(1), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1")
            Case "SK0103"
                OFS = 0
                FU_Proflie.SechskantZeichnen(N, obj(1), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2")
            Case "SK0104"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.SechskantZeichnen(N, obj(1), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D")
                ' Drehung 2 is set only by the hexagon solid. In the mitre branch it follows the
                ' same paths as 1, since only the value 3 is tested there.
                Drehung = 2
            ' RD passes GrößeX with 0 as the second size, where RO01 to RO03 pass GrößeY. Both
            ' side views use the flag "R".
            Case "RD01"
                OFS = 0
                FU_Proflie.DraufsichtRohr(N, GrößeX, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ)
            Case "RD02"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, GrößeX, 0, GrößeZ, 0, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "R")
            Case "RD03"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.Rohr3D(N, GrößeX, 0, -GrößeZ, AbMlVoll, AbMlHalb, AbMlWinkelÖ)
                ' Round solids set Drehung 0, the same value as views that set nothing.
                Drehung = 0
            Case "RO01"
                OFS = 0
                FU_Proflie.DraufsichtRohr(N, GrößeX, GrößeY, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ)
            Case "RO02"
                OFS = 0
                ' RO02 passes GrößeY as the fifth argument, where RD02 passes 0.
                FU_Proflie.SeitenansichRechteckRohr(N, GrößeX, 0, GrößeZ, GrößeY, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "R")
            Case "RO03"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                ' Rohr3D takes the wall, as in RO0403, and works out the bore itself.
                FU_Proflie.Rohr3D(N, GrößeX, GrößeY, -GrößeZ, AbMlVoll, AbMlHalb, AbMlWinkelÖ)
                Drehung = 0
            ' The RO04 to RO06 tables share one set of calls. Column 1 and column 2 take the
            ' places that GrößeX and GrößeY have in RO01 to RO03.
            Case "RO0401", "RO0501", "RO0601"
                OFS = 0
                FU_Proflie.DraufsichtRohr(N, obj(1), obj(2), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ)
            Case "RO0402", "RO0502", "RO0602"
                OFS = 0
                ' The second argument here comes from the form field Y, not from the table.
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), Y, GrößeZ, obj(2), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "R")
            Case "RO0403", "RO0503", "RO0603"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.Rohr3D(N, CType(obj(1), Double), CType(obj(2), Double), -GrößeZ, AbMlVoll, AbMlHalb, AbMlWinkelÖ)
                Drehung = 0
            ' UStahlZeichnen gets columns 1 to 8 of the row and the text of L1 last. The view
            ' codes for suffixes 01 to 05 are DR, S2, S1, S3 and 3D, so suffix 02 maps to S2 and
            ' 03 to S1.
            Case "US0101"
                OFS = 0
                FU_Proflie.UStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), obj(6), obj(7), obj(8), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR", L1.Text)
            Case "US0102"
                OFS = 0
                FU_Proflie.UStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), obj(6), obj(7), obj(8), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", L1.Text)
            Case "US0103"
                OFS = 0
                FU_Proflie.UStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), obj(6), obj(7), obj(8), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", L1.Text)
            Case "US0104"
                OFS = 0
                FU_Proflie.UStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), obj(6), obj(7), obj(8), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", L1.Text)
            Case "US0105"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.UStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), obj(6), obj(7), obj(8), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D", L1.Text)
                Drehung = 1

            ' AluProfilUzeichnen takes only columns 1 to 3, with the same suffix-to-code order as
            ' US01.
            Case "US0201"
                OFS = 0
                FU_Proflie.AluProfilUzeichnen(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR", L1.Text)
            Case "US0202"
                OFS = 0
                FU_Proflie.AluProfilUzeichnen(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", L1.Text)
            Case "US0203"
                OFS = 0
                FU_Proflie.AluProfilUzeichnen(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", L1.Text)
            Case "US0204"
                OFS = 0
                FU_Proflie.AluProfilUzeichnen(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", L1.Text)
            Case "US0205"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.AluProfilUzeichnen(N, obj(1), obj(2), obj(3), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D", L1.Text)
                Drehung = 1

            ' LS01 passes column 1 as both the first and the second size, then columns 2 to 4. The
            ' codes for suffixes 01 to 04 are DR, S1, S2 and 3D.
            Case "LS0101"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(1), obj(2), obj(3), obj(4), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR")
            Case "LS0102"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(1), obj(2), obj(3), obj(4), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1")
            Case "LS0103"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(1), obj(2), obj(3), obj(4), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2")
            Case "LS0104"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(1), obj(2), obj(3), obj(4), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D")
                Drehung = 1

            ' LS02 passes columns 1 to 5 directly and has five 2D views, DR and S1 to S4, plus 3D
            ' as suffix 06.
            Case "LS0201"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR")
            Case "LS0202"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1")
            Case "LS0203"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2")
            Case "LS0204"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3")
            Case "LS0205"
                OFS = 0
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S4")
            Case "LS0206"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.LStahlZeichnen(N, obj(1), obj(2), obj(3), obj(4), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D")
                Drehung = 1

            ' LS03 and LS04 use LStahlZeichnenEinfach. LS03 passes column 1 twice plus column 2,
            ' and LS04 passes columns 1 to 3.
            Case "LS0301"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(1), obj(2), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR")
            Case "LS0302"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(1), obj(2), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1")
            Case "LS0303"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(1), obj(2), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2")
            Case "LS0304"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(1), obj(2), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D")
                Drehung = 1

            Case "LS0401"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR")
            Case "LS0402"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1")
            Case "LS0403"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2")
            Case "LS0404"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3")
            Case "LS0405"
                OFS = 0
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(2), obj(3), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S4")
            Case "LS0406"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.LStahlZeichnenEinfach(N, obj(1), obj(2), obj(3), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D")
                Drehung = 1

            ' HP0101 passes column 1 as both sides, column 2 right after the length, and the fixed
            ' pair 0.2 and 0.2 at the end. The solid HP0103 uses the same values.
            Case "HP0101"
                OFS = 0
                FU_Proflie.DraufsichtRechteckRohrRadius(N, obj(1), obj(1), GrößeZ, obj(2), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, 0.2, 0.2)
            Case "HP0102"
                OFS = 0
                ' The HP side views pass the form field Y as the second argument, like RO0402. The
                ' square keys HP01, HP03 and HP05 have only one side view.
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), Y, GrößeZ, obj(2), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0103"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3DRadius(N, obj(1), obj(1), -GrößeZ, obj(2), AbMlVoll, AbMlHalb, AbMlWinkelÖ, 0.2, 0.2)
                Drehung = 1

            ' HP02 has two side views. HP0202 passes column 2 and HP0203 column 1 as the first
            ' argument, and both pass column 3 after the length.
            Case "HP0201"
                OFS = 0
                FU_Proflie.DraufsichtRechteckRohrRadius(N, obj(1), obj(2), GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, 0.2, 0.2)
            Case "HP0202"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(2), Y, GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0203"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), Y, GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0204"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3DRadius(N, obj(1), obj(2), -GrößeZ, obj(3), AbMlVoll, AbMlHalb, AbMlWinkelÖ, 0.2, 0.2)
                Drehung = 1

            Case "HP0301"
                OFS = 0
                ' The last two arguments are computed from the table values. For example, obj(1)
                ' 40 and obj(2) 3 give 40/20 + 3 = 5 and 40/20 = 2.
                FU_Proflie.DraufsichtRechteckRohrRadius(N, obj(1), obj(1), GrößeZ, obj(2), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, obj(1) / 20 + obj(2), obj(1) / 20)
            Case "HP0302"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), Y, GrößeZ, obj(2), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0303"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3DRadius(N, obj(1), obj(1), -GrößeZ, obj(2), AbMlVoll, AbMlHalb, AbMlWinkelÖ, obj(1) / 20 + obj(2), obj(1) / 20)
                Drehung = 1

            Case "HP0401"
                OFS = 0
                ' HP04 computes the end pair from columns 1 and 3. For example, obj(1) 60 and
                ' obj(3) 4 give 60/20 + 4 = 7 and 60/20 = 3.
                FU_Proflie.DraufsichtRechteckRohrRadius(N, obj(1), obj(2), GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, obj(1) / 20 + obj(3), obj(1) / 20)
            Case "HP0402"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(2), Y, GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0403"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), Y, GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0404"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3DRadius(N, obj(1), obj(2), -GrößeZ, obj(3), AbMlVoll, AbMlHalb, AbMlWinkelÖ, obj(1) / 20 + obj(3), obj(1) / 20)
                Drehung = 1

            ' HP05 and HP06 pass 0.0001 for both end values in the 2D top view but 0.01 in the 3D
            ' view.
            Case "HP0501"
                OFS = 0
                FU_Proflie.DraufsichtRechteckRohrRadius(N, obj(1), obj(1), GrößeZ, obj(2), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, 0.0001, 0.0001)
            Case "HP0502"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), Y, GrößeZ, obj(2), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0503"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3DRadius(N, obj(1), obj(1), -GrößeZ, obj(2), AbMlVoll, AbMlHalb, AbMlWinkelÖ, 0.01, 0.01)
                Drehung = 1

            Case "HP0601"
                OFS = 0
                FU_Proflie.DraufsichtRechteckRohrRadius(N, obj(1), obj(2), GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, 0.0001, 0.0001)
            Case "HP0602"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(2), Y, GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0603"
                OFS = 0
                FU_Proflie.SeitenansichRechteckRohr(N, obj(1), Y, GrößeZ, obj(3), AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "")
            Case "HP0604"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.RechteckRohr3DRadius(N, obj(1), obj(2), -GrößeZ, obj(3), AbMlVoll, AbMlHalb, AbMlWinkelÖ, 0.01, 0.01)
                Drehung = 1

            Case "TS0101"
                ' OFS is handed to Block.Einfügen as a Short. Here it is 270 for this view and 0
                ' for the others, unless a case sets it otherwise.
                OFS = 270
                ' TStahlZeichnen takes seven sizes before the length. TS01 passes column 1 twice,
                ' column 2 three times and two zeros, with the code "DR-S" and two trailing zeros.
                ' Its side views S1 to S3 use the same sizes.
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-S", 0, 0)
            Case "TS0102"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "TS0103"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "TS0104"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "TS0105"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-S", 0, 0)
                Drehung = 3

            ' TS02 adds columns 3 and 4 and the trailing pair 2, 2 with the "-HB" codes, but only
            ' in the top view and the solid. Its side views pass zeros there, like TS01.
            Case "TS0201"
                OFS = 270
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), obj(3), obj(4), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-HB", 2, 2)
            Case "TS0202"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "TS0203"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "TS0204"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "TS0205"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(1), obj(2), obj(2), obj(2), obj(3), obj(4), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-HB", 2, 2)
                Drehung = 3

            ' TS03 shifts the columns by one: column 1, column 2, column 3 three times, then
            ' columns 4 and 5. It ends with 2, 4 in the top view and the solid.
            Case "TS0301"
                OFS = 270
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), obj(3), obj(4), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-HB", 2, 4)
            Case "TS0302"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "TS0303"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "TS0304"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "TS0305"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, False) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), obj(3), obj(4), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-HB", 2, 4)
                Drehung = 3

            ' TS04 passes column 3 twice and zeros for the fifth to seventh sizes, with the "-S"
            ' codes like TS01.
            Case "TS0401"
                OFS = 270
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-S", 0, 0)
            Case "TS0402"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "TS0403"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "TS0404"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "TS0405"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(3), obj(3), 0, 0, 0, -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-S", 0, 0)
                Drehung = 3


            ' IStahlZeichnen gets the columns in the order 1, 2, 4, 3, 3, 5 in the top view and
            ' the solid. IT01 alone uses "DR-I" and "3D-I" with a last argument of 14, while IT02
            ' to IT09 use "DR-IP" and "3D-IP" with 0.
            Case "IT0101"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-I", 14)
            Case "IT0102"
                OFS = 0
                ' Side views pass only the values they draw and zero for the rest.
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0103"
                OFS = 0
                ' The S2 view passes only columns 2 and 3, in the second and fourth places, and
                ' zero everywhere else.
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0104"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-I", 14)
                Drehung = 3

            ' IT02 to IT09 repeat the same four calls. Only the table row behind obj differs.
            Case "IT0201"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0202"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0203"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0204"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IT0301"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0302"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0303"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0304"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IT0401"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0402"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0403"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0404"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IT0501"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0502"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0503"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0504"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IT0601"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0602"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0603"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0604"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IT0701"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0702"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0703"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0704"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IT0801"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0802"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0803"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0804"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IT0901"
                OFS = 270
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0)
            Case "IT0902"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, obj(1), 0, obj(4), 0, 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0)
            Case "IT0903"
                OFS = 0
                FU_Proflie.IStahlZeichnen(N, 0, obj(2), 0, obj(3), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0)
            Case "IT0904"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.IStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(3), obj(5), -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0)
                Drehung = 3

            Case "IH0101"
                OFS = 270
                ' Half-I profiles are drawn with TStahlZeichnen but take the same column order as
                ' the I-profile calls.
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), obj(5), 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-I", 14, 0)
            ' IH02 to IH05 pass 0 as the sixth size and use "DR-IP" with 0, while IH01 repeats
            ' column 5 there and uses "DR-I" with 14.
            Case "IH0201"
                OFS = 270
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0, 0)
            Case "IH0301"
                OFS = 270
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0, 0)
            Case "IH0401"
                OFS = 270
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0, 0)
            Case "IH0501"
                OFS = 270
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "DR-IP", 0, 0)


            ' For every half-I key, suffixes 02, 03 and 04 map to S1, S2 and S3, and these views
            ' set OFS 0. IH01 again passes column 5 as the sixth size.
            Case "IH0102"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), obj(5), 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "IH0202"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "IH0302"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "IH0402"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)
            Case "IH0502"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S1", 0, 0)


            Case "IH0103"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), obj(5), 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "IH0203"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "IH0303"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "IH0403"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)
            Case "IH0503"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S2", 0, 0)


            Case "IH0104"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), obj(5), 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "IH0204"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "IH0304"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "IH0404"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)
            Case "IH0504"
                OFS = 0
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "S3", 0, 0)


            Case "IH0105"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), obj(5), 0, -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-I", 14, 0)
                Drehung = 3
            Case "IH0205"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0, 0)
                Drehung = 3
            Case "IH0305"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0, 0)
                Drehung = 3
            Case "IH0405"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0, 0)
                Drehung = 3
            Case "IH0505"
                OFS = 0
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
                    Fenster.EinAus(Me, True, True) : Exit Sub
                End If
                FU_Proflie.TStahlZeichnen(N, obj(1), obj(2), obj(4), obj(3), obj(5), 0, 0, -GrößeZ, AbMlVoll, AbMlHalb, Radius, ausrichtung, PolyEin, AbMlWinkelÖ, "3D-IP", 0, 0)
                Drehung = 3
        End Select

        ' Drehung is stored even when no 3D case set it, in which case it is 0.
        Reg.Schreiben(Key, "E", Drehung)
        ' If LKey matched no view, nothing was drawn and this index stays equal to I.
        E = CAD.LetztesElementIndex
        ' There is no Case Else. Values outside 0 to 4 leave the drawn entities as they are and go
        ' straight to the restore.
        Select Case WieErstellen
            Case 0 'Nur Einfügen
                Block.Einfügen("", Nothing, I, E, TP.TeileNr, TP.Maß, CShort(OFS), 1, False, "", Nothing, Nothing, True)
            Case 1 'Einfügen spiegel
                ' Identical to case 0 except for the mirror flag.
                Block.Einfügen("", Nothing, I, E, TP.TeileNr, TP.Maß, CShort(OFS), 1, True, "", Nothing, Nothing, True)
            Case 2 'Tauschen
                ' Block.Tauschen gets -1 where Block.Einfügen gets OFS, so the OFS set by the view
                ' plays no part here.
                Block.Tauschen(Nothing, I, E, TP.TeileNr, TP.Maß, -1, 1, False, "", Nothing)
            Case 3 'Tauschen Gehrung
                ' Layer.Tempholen receives the new range before the solid search. The extrusion
                ' branch calls it the same way.
                Layer.Tempholen(Nothing, I, E)
                ' Takes the first 3D solid among the new entities. If the range holds none,
                ' ProfilObjekt keeps whatever it held before.
                For I1 = I To E - 1
                    If CAD.Bereich.item(I1).ObjectName.ToString = "AcDb3dSolid" Then
                        ' ProfilObjekt is the object sliced at the end of the OK branch, so it has
                        ' to hold the solid from this range.
                        ProfilObjekt = CAD.Bereich.item(I1)
                        Exit For
                    End If
                Next
                ' N is replaced by a fresh zero array, so the moves and rotations below use the
                ' origin as their base point, whatever the drawing calls left in N.
                N = New Double(2) {}
                ' The profile is shifted by -GrößeZ while the dialog is open. Both outcomes move
                ' it back by +GrößeZ, so the net shift in Z is zero.
                CAD.MoveDistance(I, E, N, 0, 0, -GrößeZ)
                ' ShowDialog is modal. The M_PG values are read from the registry only after OK,
                ' so the values present when the dialog closes are the ones used.
                If Profil_Gehrung.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    CAD.MoveDistance(I, E, N, 0, 0, GrößeZ)
                    ' The registry text is appended to the label before the block is made, so the
                    ' mitred part carries it in Maß.
                    TP.Maß += Reg.Lesen("M_PG", "AKGehrung").ToString : Dim GrößeXA, GrößeYA As Double
                    ' These are the Br and Hö values written just after the label was built.
                    GrößeXA = Reg.Lesen(Key, "X") : GrößeYA = Reg.Lesen(Key, "Y")
                    Dim WiUn As Double
                    WiUn = Reg.Lesen("M_PG", "WIUn")
                    ' WiRi selects the edge to mitre. 0 leaves the part unmoved and unrotated. 1
                    ' and 3 rotate about Y with opposite signs, and 2 and 4 rotate about X with
                    ' opposite signs. The shift before the rotation depends on Drehung: for 3 it
                    ' is half of X, and otherwise the full X or Y, as set in each case.
                    Select Case Reg.Lesen("M_PG", "WiRi")
                        Case 0 'keine denn vorne bleibt
                        Case 1
                            If Drehung = 3 Then
                                ' For Drehung 3 the shift is half the width. For example, Br 40
                                ' moves the part by -20 in X.
                                CAD.MoveDistance(I, E, N, -GrößeXA / 2, 0, 0)
                            Else
                                CAD.MoveDistance(I, E, N, -GrößeXA, 0, 0)
                            End If
                            ' WiUn is stored in degrees and converted to radians. For example, 45
                            ' gives 0.7854.
                            CAD.Rotate(I, E, N, "Y"c, -Fu.GradInBogenmass(WiUn))
                        ' Only values other than 3 are shifted here, by -GrößeYA, so Hö 60 moves
                        ' such a part by -60 in Y. A Drehung 3 part is rotated about X in place.
                        Case 2
                            If Drehung <> 3 Then
                                CAD.MoveDistance(I, E, N, 0, -GrößeYA, 0)
                            End If
                            CAD.Rotate(I, E, N, "X"c, Fu.GradInBogenmass(WiUn))
                        ' Only Drehung 3 is shifted here, by half the width. Other parts rotate
                        ' about Y without a shift.
                        Case 3
                            If Drehung = 3 Then
                                CAD.MoveDistance(I, E, N, GrößeXA / 2, 0, 0)
                            End If
                            CAD.Rotate(I, E, N, "Y"c, Fu.GradInBogenmass(WiUn))
                        ' Only Drehung 3 is shifted here, by +GrößeYA. Other parts rotate about X
                        ' without a shift.
                        Case 4
                            If Drehung = 3 Then
                                CAD.MoveDistance(I, E, N, 0, GrößeYA, 0)
                            End If
                            CAD.Rotate(I, E, N, "X"c, -Fu.GradInBogenmass(WiUn))
                    End Select
                    ' The tilted part is cut at the XY plane, which makes the mitre; what lies below goes.
                    If Reg.Lesen("M_PG", "WiRi") <> 0 Then CObj(ProfilObjekt).SliceSolid(N, New Double() {1, 0, 0}, New Double() {0, 1, 0}, False)
                    ' The mitred part is inserted as in case 0, with the same OFS and no
                    ' mirroring.
                    Block.Einfügen("", Nothing, I, E, TP.TeileNr, TP.Maß, CShort(OFS), 1, False, "", Nothing, Nothing, True)
                Else
                    ' The cancelled part is first moved back by GrößeZ, then the range is deleted.
                    CAD.MoveDistance(I, E, N, 0, 0, GrößeZ)
                    ' E is read again so the delete also covers any entity added since the first
                    ' read.
                    E = CAD.LetztesElementIndex()
                    CAD.AuswahlsatzLöschen(I, E)
                End If

            ' Extrusion does not use TP. Its result is a solid swept along the path, not a
            ' labelled block.
            Case 4 'Extruded Solid
                ' These are declared as Object, so members such as normal, Coordinates, Copy,
                ' explode and Delete are bound at run time.
                Dim Polylinie, varTemp, linie, Objekt, os As Object
                ' Any exception from the pick through the last slice lands in the Catch. After it,
                ' control still reaches the common restore after End Select.
                Try
                    ' GetEntity gets the prompt and the filter "AcDbPolyline". Element 0 of its
                    ' result is used as the path.
                    Polylinie = CAD.GetEntity("Wähle eine 3D-Polyline (Pfad für Exrusion)", "AcDbPolyline")
                    varTemp = Polylinie(0)
                    ' Exact comparison: only a polyline whose normal is exactly (0,0,1) is
                    ' accepted. Any other path gets the message and nothing is extruded.
                    If (varTemp.normal(0) = 0 And varTemp.normal(1) = 0 And varTemp.normal(2) = 1) Then
                        ' Object snaps are off so the points sent as command text below are used
                        ' as given and not pulled onto nearby geometry.
                        CAD.ParameterSet("osmode", 0)
                        CAD.ParameterSet("3dosmode", 0)
                        ' The layer calls in this branch use 7 with "NZ" here, then 1 with "ME"
                        ' before the extrusion and 2 with "ME" before the slicing.
                        Layer.NummerSeiteErstellenSetzen(7, "NZ", False, True, True)
                        ' The path is moved onto the layer that was just made current.
                        varTemp.layer = CAD.ParameterGet("CLAYER")
                        Dim X1, Y1, Z As Double
                        ' X1 and Y1 are the Br and Hö saved earlier. Y1 sets the height of the cut
                        ' walls, and the larger of the two sets the zoom and the offset distance.
                        X1 = Reg.Lesen(Key, "X") : Y1 = Reg.Lesen(Key, "Y")
                        ' Z is the elevation of the path. It is the Z of both UCS points, of the
                        ' insertion point and of the base of every cut wall.
                        Z = varTemp.Elevation
                        E = CAD.LetztesElementIndex()
                        Layer.Tempholen(Nothing, I, E)
                        Dim NameSym, Command2, Command4, Command3 As String
                        ' The tick count makes the block name unique on each run, for example
                        ' "M_PR_" followed by the current ticks.
                        NameSym = "M_PR_" + DateTime.Now.Ticks.ToString
                        ' AddWBlock receives the range and the tick-based name, so every run makes
                        ' a block with its own name.
                        CAD.AddWBlock(Nothing, I, E, "", NameSym, Nothing, True)
                        ' The lightweight polyline's Coordinates are flat x,y pairs, so indices 0
                        ' and 1 are the first vertex and 2 and 3 the second. The UCS gets its
                        ' origin at the first vertex and its Z axis toward the second, so the
                        ' section stands square to the first segment. The path needs at least two
                        ' vertices.
                        Command2 = Fu.LispListErstellen(varTemp.Coordinates(0), varTemp.Coordinates(1), Z, True) : Command4 = Fu.LispListErstellen(varTemp.Coordinates(2), varTemp.Coordinates(3), Z, True)
                        ' The string is (Command"_UCS""_ZA" followed by the two Lisp lists and a
                        ' closing parenthesis. The doubled quotes are VB escapes that each stand
                        ' for one quote character.
                        Command3 = "(Command""_UCS""""_ZA""" & Command2 & Command4 & ")"
                        CAD.CommandSend(Command3, True, False)
                        Pkt(0) = varTemp.Coordinates(0) : Pkt(1) = varTemp.Coordinates(1) : Pkt(2) = Z
                        ' The block is inserted at the first vertex, at the path elevation.
                        ProfilObjekt = CAD.AddInsert(NameSym, Pkt, 1, 1, 1, 0)
                        Dim G As Double
                        G = Max(X1, Y1)
                        ' Views from (1,-1,1) and zooms around the origin of the UCS just set. The
                        ' view height is three times the larger side, so X1 100 and Y1 50 give
                        ' 300.
                        Command3 = "(command""_VPOINT""(list 1 -1 1))(COMMAND""_ZOOM""""_c""(list 0 0 0)" + Fu.DoubleInString(G * 3) + ")"
                        CAD.CommandSend(Command3, True, False)
                        CAD.Prompt("Wähle Position...", True, False)
                        ' The return value of ShowDialog is not checked. The decision below reads
                        ' Profil_Pos.Abbruch instead.
                        Profil_Pos.ShowDialog()

                        ' Only Yes goes on to extrude. Any other answer deletes the inserted
                        ' section again and leaves the path as it was.
                        If Profil_Pos.Abbruch = System.Windows.Forms.DialogResult.Yes Then
                            ' The path is copied and offset to both sides by G + 20, through
                            ' (10,10,0) and then (10,-10,0) in the copy's entity UCS. Only the
                            ' vertex lists are kept: the copy and the offset result are deleted
                            ' both times. For example, G 100 gives an offset of 120 on each side.
                            os = varTemp.Copy()

                            Command3 = "(command""_UCS""""_E""(entlast))(command""_offset""" + Fu.DoubleInString(G + 20) + "(entlast) (list 10 10 0) """")"
                            CAD.CommandSend(Command3, True, False)
                            ' The copy is deleted right after the offset, so the offset result is
                            ' the last entity.
                            os.delete()
                            ' After the offset command, the last entity is the new offset
                            ' polyline, not the deleted copy.
                            os = CAD.LetztesElement()
                            ' Objekt takes the vertex list of the offset toward (10,10,0) before
                            ' that polyline is deleted.
                            Objekt = os.Coordinates
                            os.delete()

                            ' A second copy is offset by the same distance toward (10,-10,0), the
                            ' other side of the path.
                            os = varTemp.Copy()
                            Command3 = "(command""_UCS""""_E""(entlast))(command""_offset""" + Fu.DoubleInString(G + 20) + "(entlast) (list 10 -10 0) """")"
                            CAD.CommandSend(Command3, True, False)
                            os.delete()
                            os = CAD.LetztesElement()
                            ' linie takes the vertex list of the offset on the (10,-10,0) side.
                            linie = os.Coordinates
                            os.delete()

                            Layer.NummerSeiteErstellenSetzen(1, "ME", False, False, True)
                            ' The inserted block is exploded again. Its region is the extrusion
                            ' profile; the rest (with mH the sharp outline drawn before the
                            ' region) is deleted.
                            Polylinie = ProfilObjekt.explode()
                            ' The block reference is deleted after exploding, so only its pieces
                            ' remain.
                            ProfilObjekt.Delete()
                            For Each os In Polylinie
                                ' Each piece that is not a region is deleted, and ProfilObjekt
                                ' ends as the region that is swept next.
                                If os.ObjectName = "AcDbRegion" Then ProfilObjekt = os Else os.Delete()
                            Next
                            ' The region is swept along the picked path varTemp. The new solid
                            ' then becomes the last entity, which as2 picks up below.
                            CAD.AddExtrudedSolidAlongPath(ProfilObjekt, varTemp, True, False)
                            ' First cut wall: P0 and P1 are the first vertices of the two offset
                            ' lines at the path elevation, and P2 and P3 lie above them at Z + Y1.
                            ' For example, Z 0 and Y1 50 give a wall from height 0 to 50.
                            P(0, 0) = Objekt(0) : P(0, 1) = Objekt(1) : P(0, 2) = Z
                            P(1, 0) = linie(0) : P(1, 1) = linie(1) : P(1, 2) = P(0, 2)
                            P(2, 0) = P(1, 0) : P(2, 1) = P(1, 1) : P(2, 2) = Z + Y1

                            P(3, 0) = P(0, 0) : P(3, 1) = P(0, 1) : P(3, 2) = P(2, 2)

                            Layer.NummerSeiteErstellenSetzen(2, "ME", False, False, True)
                            ' as2 holds only the last entity, which is the solid just extruded.
                            ' Each slice below works on this set.
                            CAD.CommandSend("(setq as2(ssadd))(ssadd(entlast)as2)", True, False)
                            ' Objekt and linie are flat x,y lists of the two offset polylines. I1
                            ' steps over the vertices after the first. For example, three vertices
                            ' give Length 6, so I1 is 2 and then 4, which is two passes. linie is
                            ' indexed with Objekt's bounds, so both offsets must have the same
                            ' vertex count.
                            For I1 = 2 To Objekt.Length - 1 Step 2
                                ' P4 and P5 are vertex I1/2 of the two offsets at the path
                                ' elevation, and P6 and P7 lie Y1 above them. For example, I1 2
                                ' gives the second vertex and I1 4 the third.
                                P(4, 0) = Objekt(I1) : P(4, 1) = Objekt(I1 + 1) : P(4, 2) = Z
                                P(5, 0) = linie(I1) : P(5, 1) = linie(I1 + 1) : P(5, 2) = P(4, 2)

                                P(6, 0) = P(5, 0) : P(6, 1) = P(5, 1) : P(6, 2) = Z + Y1

                                P(7, 0) = P(4, 0) : P(7, 1) = P(4, 1) : P(7, 2) = P(6, 2)
                                ' pp is declared inside the loop, so each pass starts with empty
                                ' entries and &= only stores the new Lisp list.
                                Dim pp(7) As String
                                For K = 0 To 7
                                    pp(K) &= Fu.LispListErstellen(P(K, 0), P(K, 1), P(K, 2), True)
                                Next
                                ' Builds three 3DFACEs: the wall at the previous vertex (P0 to
                                ' P3), the side wall between the vertices (P0, P4, P7, P3) and the
                                ' wall at this vertex (P4 to P7). Each face becomes a region, the
                                ' regions are stitched into one surface in as3, the solid in as2
                                ' is sliced by that surface, and the surface is then erased.
                                Command3 = "(defun PM_OBER()(setq as1(ssadd))(setq as3(ssadd))(command""_ucs""""_W"")(command""_3DFACE"" " + pp(0) + pp(1) + pp(2) + pp(3) + """"")(command""_Region""(entlast)"""")(ssadd(entlast)as1)(command""_3DFACE"" " + pp(0) + pp(4) + pp(7) + pp(3) + """"")(command""_Region""(entlast)"""")(ssadd(entlast)as1)(command""_3DFACE"" " + pp(4) + pp(5) + pp(6) + pp(7) + """"")(command""_Region""(entlast)"""")(ssadd(entlast)as1)(command""_DMSTITCH""as1"""")(ssadd(entlast)as3)(command""_SLICE""as2""""""_S""(entlast)"""")(command""_erase""as3""""))"
                                ' Defines PM_OBER and runs it once per segment. The definition is
                                ' rebuilt every pass with the new points.
                                CAD.LispCodeStart(Command3, "(pm_ober)", False, True, False, False)
                                ' The wall at this vertex becomes the starting wall of the next
                                ' pass, so neighbouring cut segments share a face.
                                P(0, 0) = P(4, 0) : P(0, 1) = P(4, 1) : P(0, 2) = P(4, 2)
                                P(1, 0) = P(5, 0) : P(1, 1) = P(5, 1) : P(1, 2) = P(5, 2)
                                P(2, 0) = P(6, 0) : P(2, 1) = P(6, 1) : P(2, 2) = P(6, 2)
                                P(3, 0) = P(7, 0) : P(3, 1) = P(7, 1) : P(3, 2) = P(7, 2)
                            Next
                        Else
                            ' Only the inserted section block is deleted here, and the path is not
                            ' extruded.
                            ProfilObjekt.Delete()
                        End If
                    Else
                        ' When this message shows, no block, layer change or extrusion has
                        ' happened yet, and the common restore still follows.
                        Meldung.FehlerAnzeige("Die 2D Polyline muss in der XY-Ebene liegen", "I", "", Nothing, 410, 170, ContentAlignment.MiddleCenter)
                    End If
                Catch ex As Exception
                    ' After an exception, Polylinie is cleared and control goes on to the common
                    ' restore below.
                    Layer.TempBereinigen()
                    Polylinie = Nothing
                End Try
        End Select
        ' The normal end of the method restores the parameters, the UCS and ZurückEnde in the
        ' reverse order of the saving steps at the start, as the paper-space guards do before
        ' their own exits.
        CAD.AltParameterSetzen() : CAD.BksSetzen() : CAD.ZurückEnde()
        ' The form is enabled again last, after the CAD state has been put back.
        Fenster.EinAus(Me, True, True)
    End Sub
End Class
End Namespace
