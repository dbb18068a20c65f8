' A dialog that collects the settings for a 3D knurl on a round solid, keeps each input in the Reg
' store under Key, and draws the knurl through the CAD helpers when a create command runs. Load
' seeds defaults and fills the list and numeric inputs while aktuall is still False, so the change
' handlers, which all check that flag, do not write anything back. Changes to pitch, diameters and
' knurl type go through EingabeÜberprüfen, which derives one diameter from the other. Erstellen
' reads the controls and builds a point table. It then cuts or arrays tooth solids for the chosen
' type, trims them with ObenUndUntenBeschneidendEinzel, unions them with AlleVolumenKörperEins,
' and adds the sleeve, the chamfers and the centre geometry.
Option Strict Off
Option Explicit On
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Math
Imports BricscadApp

Namespace ZendeRo_Win_25
Public Class Rändel3D
    ''' <summary>
    ''' Settings section in Reg for every value this form stores; option values shared with other 3D
    ''' forms are kept under "O_EI" instead.
    ''' </summary>
    Public Const Key As String = "3_RA"
    ''' <summary>
    ''' Guard flag checked by the change handlers. It is False until loading has filled the
    ''' controls, and it is cleared while code sets control values itself, so those sets are not
    ''' written back or re-checked.
    ''' </summary>
    Public aktuall As Boolean
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    ''' <summary>
    ''' Vorgabe supplies values for the settings under Key. The window size limits are written with
    ''' Schreiben on every load. The controls are then filled from the stored values.
    ''' </summary>
    Private Sub Rändel3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)

        Reg.Schreiben(Key, "Wmin", 358)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 465)
        Reg.Schreiben(Key, "Hmax", 500)

        Reg.Vorgabe(Key, "W", 1)
        Reg.Vorgabe(Key, "Lpos", 2)
        Reg.Vorgabe(Key, "d1", 20.0)
        Reg.Vorgabe(Key, "d2", 19.75)
        Reg.Vorgabe(Key, "LE", "d1")
        Reg.Vorgabe(Key, "B", 10.0)
        Reg.Vorgabe(Key, "F1", 1.0)
        Reg.Vorgabe(Key, "F2", 1.0)

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)


        Text = Sp.RA3(0) & Definitionen.Programm.Überschrift

        AZ3.Text = Sp.RA3(7) & vbCrLf & Sp.RA3(8)
        LT.Text = "t...: " & Sp.RA3(1)
        d1T.Text = "d1..: " & Sp.RA3(2)
        d2T.Text = "d2..: " & Sp.RA3(3)
        BT.Text = "b...: " & Sp.RA3(4)
        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)
        DezAnzeigeT.Text = Sp.AL3(4)

        Visible = False
        ' Tooltips, the help control box and the video menu entry are only enabled when the shared
        ' option "mTT" is set; WahlAktive later copies the chosen button's tooltip into AZ1, so
        ' AZ1 stays empty without this option.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.Rae(1)
            Wahl2.ToolTipText = Sp.Rae(2)
            Wahl3.ToolTipText = Sp.Rae(3)
            Wahl4.ToolTipText = Sp.Rae(4)
            Wahl5.ToolTipText = Sp.Rae(5)
            Wahl6.ToolTipText = Sp.Rae(6)
            Wahl7.ToolTipText = Sp.Rae(7)
            TT.SetToolTip(InfoBild, Sp.A(67))

            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)

            mnuTsOK0.ToolTipText = Sp.RA3(10)
            mnuTsOK1.ToolTipText = Sp.RA3(11)
            mnuTsOk2.ToolTipText = Sp.RA3(12)

            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuStVideo.Visible = True
        Else
            ControlBox = False
            TT.Active = False
            mnuStVideo.Visible = False
        End If

        'Listen füllen
        L.Items.Clear()

        Dim I As Short
        ' Pitch choices with comma decimals; the stored "Lpos" is an index into this list, so it
        ' must stay between 0 and 19 (the default 2 selects "0,5").
        Dim W As Array = "0,3 0,4 0,5 0,6 0,7 0,8 0,9 1,0 1,2 1,5 1,6 1,8 2,0 2,5 3,0 3,5 4,0 5,0 7,0 10,0".Split(" ")
        For I = 0 To W.Length - 1
            L.Items.Add(W(I))
        Next I

        L.Text = L.Items(Reg.Lesen(Key, "Lpos"))
        d1.Value = Reg.Lesen(Key, "d1")
        d2.Value = Reg.Lesen(Key, "d2")
        B.Value = Reg.Lesen(Key, "b")
        F1.Value = Reg.Lesen(Key, "F1")
        F2.Value = Reg.Lesen(Key, "F2")

        ' WahlAktive ends in EingabeÜberprüfen, which sets aktuall to True, so the Ha, Ma and De
        ' assignments below already run their guarded handlers.
        WahlAktive(Reg.Lesen(Key, "W"))
        Wahl.Cursor = Cursors.Hand

        Ha.Checked = Reg.Lesen("O_EI", "Ha3D")
        Ma.Checked = Reg.Lesen("O_EI", "Ma3D")

        De.Value = Reg.Lesen("O_EI", "De3D")
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fu3D.HilfslinieEinAus(Ha)
        Fu3D.MittellinieEinAus(Ma)
        DezimalstellenAnzeigeEinstellen()

        Fu.BildAnzeigen("3DRändel82.wmf", InfoBild, True, False)

        Fenster.Anpassen(Me, Key, 1)
        aktuall = True

    End Sub

    Private Sub Rändel3D_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' When the fix option is checked, ESC does not close the form; the menu's close item still
        ' closes it.
        If Not mnuTsFix.Checked Then Close()
    End Sub

    Private Sub Rändel3D_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("3d2_randeln.html")
    End Sub

    Private Sub Rändel3D_InfoBild_Click(sender As Object, e As EventArgs)
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

#Region "Bedienung"
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ha3D", Ha.Checked)
            Fu3D.HilfslinieEinAus(Ha)
        End If
    End Sub

    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "Ma3D", Ma.Checked)
            Fu3D.MittellinieEinAus(Ma)
        End If
    End Sub

    Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall Then
            Reg.Schreiben("O_EI", "De3D", De.Value)
            DezimalstellenAnzeigeEinstellen()
        End If
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub

    ''' <summary>
    ''' A double click on the type strip creates the knurl directly with mode 0, like the first OK
    ''' menu item.
    ''' </summary>
    Private Sub W_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.DoubleClick
        Erstellen(0)
    End Sub

    Private Sub W_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Checks exactly one of the seven type buttons for W in 1..7 and shows its tooltip in AZ1. Any
    ''' other W unchecks them all and leaves AZ1 unchanged. W is stored in any case and the
    ''' diameters are rechecked, because the ratio r in EingabeÜberprüfen depends on the type.
    ''' </summary>
    Private Sub WahlAktive(ByVal W As Short)

        Dim A As Array = New Boolean(6) {}
        Select Case W
            Case 1
                A(0) = True
                AZ1.Text = Wahl1.ToolTipText
            Case 2
                A(1) = True
                AZ1.Text = Wahl2.ToolTipText
            Case 3
                A(2) = True
                AZ1.Text = Wahl3.ToolTipText
            Case 4
                A(3) = True
                AZ1.Text = Wahl4.ToolTipText
            Case 5
                A(4) = True
                AZ1.Text = Wahl5.ToolTipText
            Case 6
                A(5) = True
                AZ1.Text = Wahl6.ToolTipText
            Case 7
                A(6) = True
                AZ1.Text = Wahl7.ToolTipText
        End Select
        Wahl1.Checked = A(0)
        Wahl2.Checked = A(1)
        Wahl3.Checked = A(2)
        Wahl4.Checked = A(3)
        Wahl5.Checked = A(4)
        Wahl6.Checked = A(5)
        Wahl7.Checked = A(6)

        Reg.Schreiben(Key, "W", W)
        EingabeÜberprüfen()

    End Sub

    Private Sub LT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "Lpos", L.SelectedIndex)
            EingabeÜberprüfen()
        End If
    End Sub

    ''' <summary>
    ''' Records d1 as the last edited diameter, so EingabeÜberprüfen keeps d1 and derives d2 from
    ''' it; d2_ValueChanged does the reverse.
    ''' </summary>
    Private Sub d1_ValueChanged(sender As Object, e As EventArgs) Handles d1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "LE", "d1")
            EingabeÜberprüfen()
        End If
    End Sub

    Private Sub d2_ValueChanged(sender As Object, e As EventArgs) Handles d2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "LE", "d2")
            EingabeÜberprüfen()
        End If
    End Sub

    ''' <summary>
    ''' Width and chamfers are only stored; they do not affect the diameter check.
    ''' </summary>
    Private Sub b_ValueChanged(sender As Object, e As EventArgs) Handles B.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "b", B.Value)
        End If
    End Sub

    Private Sub E_F1_ValueChanged(sender As Object, e As EventArgs) Handles F1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "F1", F1.Value)
        End If
    End Sub

    Private Sub E_F2_ValueChanged(sender As Object, e As EventArgs) Handles F2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "F2", F2.Value)
        End If
    End Sub

    ''' <summary>
    ''' Each Messen button hands its numeric input to CAD.Eingabe_Messen.
    ''' </summary>
    Private Sub Messen_1_Click(sender As Object, e As EventArgs) Handles Messen_1.Click
        If aktuall Then CAD.Eingabe_Messen(Me, d1)
    End Sub
    Private Sub Messen_2_Click(sender As Object, e As EventArgs) Handles Messen_2.Click
        If aktuall Then CAD.Eingabe_Messen(Me, d2)
    End Sub
    Private Sub Messen_3_Click(sender As Object, e As EventArgs) Handles Messen_3.Click
        If aktuall Then CAD.Eingabe_Messen(Me, B)
    End Sub
    Private Sub Messen_4_Click(sender As Object, e As EventArgs) Handles Messen_4.Click
        If aktuall Then CAD.Eingabe_Messen(Me, F1)
    End Sub
    Private Sub Messen_5_Click(sender As Object, e As EventArgs) Handles Messen_5.Click
        If aktuall Then CAD.Eingabe_Messen(Me, F2)
    End Sub

    ''' <summary>
    ''' Keeps the last edited diameter and derives the other as d2 = d1 - r*L, with r chosen by
    ''' knurl type. Example: L = 1, type 1 (r = 0.5), d1 = 20 gives d2 = 19.5. aktuall is cleared so
    ''' the value sets here do not re-enter the d1/d2 handlers and change "LE".
    ''' </summary>
    Public Sub EingabeÜberprüfen()

        aktuall = False

        Dim L As Double, d1 As Double, d2 As Double, r As Double
        L = CDbl(Me.L.Text)
        d1 = Me.d1.Value
        d2 = Me.d2.Value
        Select Case CShort(Reg.Lesen(Key, "W"))
            Case 1, 2, 3
                r = 0.5
            Case 4, 6
                r = 0.67
            Case 5, 7
                r = 0.33
            Case Else
                r = 0
        End Select

        Select Case Reg.Lesen(Key, "LE").ToString
            Case "d1"
                ' d1 must exceed twice the pitch; for example L = 1 and d1 = 1.5 raises d1 to 3
                ' and then gives d2 = 2.5.
                If L * 2 >= d1 Then
                    d1 = L * 2 + 1
                    Me.d1.Value = d1
                End If
                d2 = d1 - r * L
            Case "d2"
                ' Same floor seen from d2: with L = 1 and r = 0.5, d2 is raised to at least 2.5,
                ' and d1 follows as d2 + r*L.
                If L * 2 + 1 - r * L >= d2 Then
                    d2 = L * 2 + 1 - r * L
                    Me.d2.Value = d2
                End If
                d1 = d2 + r * L
        End Select

        ' A value outside the control's Minimum..Maximum throws; the control then keeps its old
        ' value and turns red, while the computed value is still stored below.
        Try
            Me.d1.Value = d1
            Me.d1.ForeColor = Color.FromName("WindowText")
        Catch ex As Exception
            Me.d1.ForeColor = Color.Red
        End Try

        Try
            Me.d2.Value = d2
            Me.d2.ForeColor = Color.FromName("WindowText")
        Catch ex As Exception
            Me.d2.ForeColor = Color.Red
        End Try

        Reg.Schreiben(Key, "d1", d1)
        Reg.Schreiben(Key, "d2", d2)

        aktuall = True

    End Sub

    ''' <summary>
    ''' Passes the form title plus index-aligned arrays of video titles, descriptions and embed
    ''' markup to Video.Anzeigen.
    ''' </summary>
    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Video.Anzeigen(Text,
                       New String() {
                       "PM mechanical 3D² Zeichen - Rändeln",
                       "3D Rändelmutter mit Gewinde erstellen"},
                       New String() {
                       "Der Befehl 3D²-Rändel, zeichnet an eine 3D-Welle (Festkörper), mit " &
                       "dem angegeben Nenndurchmesser eine 3D² Rändelung. " &
                       "Ähnlich DIN 82, RAA, RBR, RBL, RGV, RGE, RKE und RKV mit verschieden " &
                       "Teilungen, von 0,3 bis 2 (für 3D-Drucken bis 10).",
                       "Der Befehl 3D²-Rändel, fügt an eine 3D-Welle eine 3D² Rändelung ein."},
                       New String() {
                       "<iframe width=""1280"" height=""680"" src=""https://www.youtube.com/embed/3kYAybx9nPs"" " &
                       "title=""PM mechanical 3D² Zeichen - Rändeln"" frameborder=""0"" " &
                       "allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" " &
                       "referrerpolicy=""strict-origin-when-cross-origin"" allowfullscreen></iframe>",
                       "<iframe width=""1280"" height=""720"" src=""https://www.youtube.com/embed/XWfs3JvOIuA"" " &
                       "title=""3D Rändelmutter mit Gewinde erstellen"" " &
                       "frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; " &
                       "web-share"" allowfullscreen></iframe>"
                       })
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Erstellen(0)
    End Sub
    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub
    Private Sub mnuTsOk2_Click(sender As Object, e As EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other menu handlers, this one stores its state even while aktuall is False.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the minimize so the Move event it raises does not call
        ' Fenster.Schieben.
        aktuall = False : WindowState = FormWindowState.Minimized : aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("3d2_randeln.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
#End Region

    ''' <summary>
    ''' Builds the knurl. ErstellenStart returns -1 to abort, otherwise a value that is passed back
    ''' to erstellenEnde together with WieErstellen and the Xdata text for the chosen type. Object
    ''' snapping is switched off while points are placed.
    ''' </summary>
    Private Sub Erstellen(ByVal WieErstellen As Short)
        Dim A As Integer, X As Integer
        Dim Xdata As String = Nothing
        Dim ELinks As String
        ' Point table: columns 0 to 2 are coordinates, and column 3 holds the size value read when
        ' an entry is used for a circle or region.
        Dim P(23, 3) As Double
        Dim D As Object
        Dim E As Object

        X = Fu3D.ErstellenStart(Me, mnuTsFix)
        If X = -1 Then Exit Sub
        CAD.Prompt(Sp.A(38), True, False)

        CAD.ParameterSet("3DOSMODE", 0)
        CAD.ParameterSet("OSMODE", 0)

        Dim ME1 As Double = Reg.Lesen("O_EI", "MlÜs")

        CAD.StatusAnzeige(Sp.RA3(5) & "   " & Sp.A(38), False, True)

        'Löschen
        CAD.CommandSend("(setq as(ssadd))(setq as(ssget ""X"" '((8 . ""BIM_SUBTRACT"")))" &
                        ")(command""_erase""as)", True, False)
        Layer.Spezial("BIM_SUBTRACT", False, False, False, True)

        A = Reg.Lesen(Key, "W")

        Dim EAllgemein = "E" & A.ToString

        Dim alpha = Fu.GradInBogenmass(45)
        Dim d1, d1r, d2, d2r, B, F1, F2 As Double, L As Double
        d1 = Me.d1.Value
        d1r = d1 / 2
        d2 = Me.d2.Value
        d2r = d2 / 2
        F1 = Me.F1.Value
        F2 = Me.F2.Value
        B = Me.B.Value
        L = Me.L.Text
        ' The pitch is written with a point decimal for the LISP command strings below, since the
        ' list entries use commas.
        ELinks = L.ToString.Replace(",", ".")

        P(0, 0) = 0
        P(0, 1) = 0
        P(0, 2) = 0

        P(1, 0) = P(0, 0)
        P(1, 1) = P(0, 1)
        P(1, 2) = P(0, 2)
        P(1, 3) = d1r + L

        P(2, 0) = P(0, 0)
        P(2, 1) = P(0, 1)
        P(2, 2) = P(0, 2)
        P(2, 3) = d1r

        P(3, 0) = P(0, 0)
        P(3, 1) = P(0, 1)
        P(3, 2) = P(0, 2)
        P(3, 3) = d1r - F1

        P(4, 0) = P(0, 0)
        P(4, 1) = P(0, 1)
        P(4, 2) = P(0, 2) - B
        P(4, 3) = d1r - F2

        P(5, 0) = P(0, 0)
        P(5, 1) = P(0, 1)
        P(5, 2) = P(0, 2) - B
        P(5, 3) = d1r


        ' Points 6 to 9 are two lines at y = +L/2 and y = -L/2 running from x = 0 to x = d1. They
        ' are intersected with the circle at point 2 to find where a tooth of width L meets the
        ' outer diameter.
        P(6, 0) = P(0, 0)
        P(6, 1) = P(0, 1) + L / 2
        P(6, 2) = P(0, 2)

        P(7, 0) = P(0, 0) + d1
        P(7, 1) = P(6, 1)
        P(7, 2) = P(0, 2)

        P(8, 0) = P(0, 0)
        P(8, 1) = P(0, 1) - L / 2
        P(8, 2) = P(0, 2)

        P(9, 0) = P(7, 0)
        P(9, 1) = P(8, 1)
        P(9, 2) = P(0, 2)

        Dim Umfang As Object = CAD.AddCircle(P, 2)
        Dim Linie_1 As Object = CAD.AddLine(P, 6, 7, 0, 0)
        Dim Linie_2 As Object = CAD.AddLine(P, 8, 9, 0, 0)

        Dim NK As Object = CAD.IntersectWith(Umfang, Linie_1, BricscadDb.AcExtendOption.acExtendThisEntity)
        P(10, 0) = NK(0) : P(10, 1) = NK(1) : P(10, 2) = NK(2)

        NK = CAD.IntersectWith(Umfang, Linie_2, BricscadDb.AcExtendOption.acExtendThisEntity)
        P(11, 0) = NK(0) : P(11, 1) = NK(1) : P(11, 2) = NK(2)

        ' Point 12 is where lines from points 10 and 11 at 225 and 135 degrees meet, giving a 90
        ' degree V; for L = 1 its tip lies about 0.5 inside the circle.
        NK = CAD.Inters(P, 10, Nothing, Fu.GradInBogenmass(225), 11, Nothing, Fu.GradInBogenmass(135), 3)
        P(12, 0) = NK(0) : P(12, 1) = NK(1) : P(12, 2) = NK(2)

        ' Points 10 and 11 are then pushed outward by L along 45 and -45 degrees, and point 13
        ' repeats point 10, so region 10..13 is a closed triangular cutter that reaches past the
        ' surface.
        NK = CAD.Polar(P, 10, PI / 4, L)
        P(10, 0) = NK(0) : P(10, 1) = NK(1) : P(10, 2) = NK(2)

        NK = CAD.Polar(P, 11, -PI / 4, L)
        P(11, 0) = NK(0) : P(11, 1) = NK(1) : P(11, 2) = NK(2)

        P(13, 0) = P(10, 0) : P(13, 1) = P(10, 1) : P(13, 2) = P(10, 2)

        ' Points 14 and 15 are the ends of the centre line, reaching ME1 beyond the top face at z
        ' = 0 and the bottom face at z = -B.
        P(14, 0) = P(0, 0)
        P(14, 1) = P(0, 1)
        P(14, 2) = P(0, 2) + ME1


        P(15, 0) = P(0, 0)
        P(15, 1) = P(0, 1)
        P(15, 2) = P(0, 2) - B - ME1

        P(16, 0) = P(0, 0)
        P(16, 1) = P(0, 1)
        P(16, 2) = P(0, 2) + L

        P(17, 0) = P(0, 0)
        P(17, 1) = P(0, 1)
        P(17, 2) = P(0, 2)
        P(17, 3) = d1

        P(18, 0) = P(0, 0)
        P(18, 1) = P(0, 1)
        P(18, 2) = P(0, 2) - B
        P(18, 3) = d1

        P(19, 0) = P(0, 0)
        P(19, 1) = P(0, 1)
        P(19, 2) = P(0, 2)
        P(19, 3) = d1r

        P(20, 0) = P(0, 0)
        P(20, 1) = P(0, 1)
        P(20, 2) = P(0, 2) - B
        P(20, 3) = d1r

        P(21, 0) = P(0, 0)
        P(21, 1) = P(0, 1)
        P(21, 2) = P(0, 2)
        P(21, 3) = d2r

        P(22, 0) = P(0, 0)
        P(22, 1) = P(0, 1)
        P(22, 2) = P(0, 2) - B
        P(22, 3) = d2r


        ' The helper circle and lines were only needed for the intersections above.
        Umfang.delete
        Linie_1.delete
        Linie_2.delete

        ' AnzH approximates how many pitches fit around the circumference: L = 1 and d1 = 20 give
        ' sin(0.05) ≈ 0.05 and Fix(π / 0.05) = 62 copies.
        Dim dp = Math.Sin(L / 2 / d1r)
        Dim AnzH = Fix(PI / dp)
        ' Works out to tan 30° * B / (d1 * π); for d1 = 20 and B = 10 that is about 0.092. It is
        ' only used as the sixth AddHelix argument in types 2 to 4.
        Dim Winkel As Double = d1 * PI / (Math.Tan(Fu.GradInBogenmass(30)) * B)
        Winkel = 1 / Winkel
        Dim K As Double

        ' Origin used as the centre of every polar array below.
        NK = New Double(2) {}

        Select Case A
            Case 1, 6

                Select Case A
                    Case 1
                        Xdata = Fu3D.StrXdata(EAllgemein, Sp.RA3(6), "DIN82-RAA " & L.ToString, "",
                                              "D1", d1, "D2", d2, "B", B, "F1", F1, "F2", F2,
                                              "", -1, "", -1, "", -1, "", -1, "", -1,
                                              "", -1, "", -1, "", -1, "", -1, "", -1)
                    Case 6
                        Xdata = Fu3D.StrXdata(EAllgemein, Sp.RA3(6), "DIN82-RKE " & L.ToString, "",
                                              "D1", d1, "D2", d2, "B", B, "F1", F1, "F2", F2,
                                              "", -1, "", -1, "", -1, "", -1, "", -1,
                                              "", -1, "", -1, "", -1, "", -1, "", -1)
                End Select

                ' Types 1 and 6: the triangular cutter is extruded over the width B and arrayed
                ' AnzH times around the origin.
                Umfang = CAD.AddRegion(P, 10, 13)
                Umfang = CAD.AddExtruded(Umfang, -B, 0)

                Umfang.ArrayPolar(AnzH, 2 * PI, NK)

                If A = 6 Then
                    ' Type 6 also sweeps the cutter, turned 90 degrees about X, along the circle
                    ' at point 2. The LISP variables PMen1 and PMen2 hold the last entity after
                    ' each step so _SWEEP can refer to them.
                    Umfang = CAD.AddRegion(P, 10, 13)
                    CAD.RotateObjekt(Umfang, P, 0, "X", Fu.GradInBogenmass(90))
                    CAD.CommandSend("(setq PMen1(entlast))", True, False)

                    Linie_1 = CAD.AddCircle(P, 2)
                    CAD.CommandSend("(setq PMen2(entlast))(command""_SWEEP""PMen1""""PMen2)", True, False)
                    Linie_1.Delete

                    D = {P(10, 0), P(10, 1), P(10, 2)}
                    E = D
                    Umfang = CAD.Bereich.item(CAD.LetztesElementIndex - 1)

                    ' Runs once per pitch step from L to B + L, for example 11 times for L = 1 and
                    ' B = 10, copying the swept ring and passing D and E to move.
                    For K = L To B + L Step L
                        E(2) = E(2) - L
                        Linie_1 = Umfang.copy
                        Linie_1.move(D, E)

                    Next

                    AlleVolumenKörperEins()

                    ObenUndUntenBeschneidendEinzel(P, B)
                End If

            Case 2, 3, 4

                Select Case A
                    Case 2
                        Xdata = Fu3D.StrXdata(EAllgemein, Sp.RA3(6), "DIN82-RBR " & L.ToString, "",
                                              "D1", d1, "D2", d2, "B", B, "F1", F1, "F2", F2,
                                              "", -1, "", -1, "", -1, "", -1, "", -1,
                                              "", -1, "", -1, "", -1, "", -1, "", -1)
                        ' Types 2 to 4 use a helix starting at point 16 (z = +L) with radius d1r
                        ' and height -B - 2L, so the swept tooth overruns both faces and is
                        ' trimmed afterwards. Type 3 turns the other way from types 2 and 4.
                        Umfang = CAD.AddHelix(P, 16, d1r, d1r, -B - L - L, Winkel,
                                          BricscadDb.AcHelixTwistType.acCW)

                    Case 3
                        Xdata = Fu3D.StrXdata(EAllgemein, Sp.RA3(6), "DIN82-RBL " & L.ToString, "",
                                              "D1", d1, "D2", d2, "B", B, "F1", F1, "F2", F2,
                                              "", -1, "", -1, "", -1, "", -1, "", -1,
                                              "", -1, "", -1, "", -1, "", -1, "", -1)
                        Umfang = CAD.AddHelix(P, 16, d1r, d1r, -B - L - L, Winkel,
                                          BricscadDb.AcHelixTwistType.acCCW)

                    Case 4
                        Xdata = Fu3D.StrXdata(EAllgemein, Sp.RA3(6), "DIN82-RGE " & L.ToString, "",
                                              "D1", d1, "D2", d2, "B", B, "F1", F1, "F2", F2,
                                              "", -1, "", -1, "", -1, "", -1, "", -1,
                                              "", -1, "", -1, "", -1, "", -1, "", -1)
                        Umfang = CAD.AddHelix(P, 16, d1r, d1r, -B - L - L, Winkel,
                                          BricscadDb.AcHelixTwistType.acCW)

                End Select
                CAD.CommandSend("(setq PMen1(entlast))", True, False)

                Linie_1 = CAD.AddRegion(P, 10, 13)

                ' The cutter is lifted by L to the helix start and tilted by 30 degrees about X at
                ' point 16, with the sign matching the twist direction, before the sweep.
                D = New Double(2) {}
                E = {0, 0, L}

                Linie_1.move(D, E)

                Select Case A
                    Case 2, 4
                        CAD.RotateObjekt(Linie_1, P, 16, "X", Fu.GradInBogenmass(30))
                    Case 3
                        CAD.RotateObjekt(Linie_1, P, 16, "X", -Fu.GradInBogenmass(30))
                End Select

                CAD.CommandSend("(setq PMen2(entlast))(command""_SWEEP""PMen2""""PMen1)", True, False)

                ' The helix path is no longer needed once the swept tooth exists.
                Umfang.Delete

                ' Trimming works on the last entity in the drawing, so it has to follow the sweep
                ' directly; only the trimmed tooth is then arrayed.
                Umfang = ObenUndUntenBeschneidendEinzel(P, B)

                Umfang.ArrayPolar(AnzH, 2 * PI, NK)

                ' Type 4 adds a mirrored copy across the line through the origin and (10, 0, 0)
                ' and arrays it too, so both thread directions are present.
                If A = 4 Then
                    D = New Double(2) {}
                    E = {10, 0.0, 0.0}

                    Linie_1 = Umfang.mirror(D, E)

                    Linie_1.ArrayPolar(AnzH, 2 * PI, NK)
                End If

            Case 5

                Xdata = Fu3D.StrXdata(EAllgemein, Sp.RA3(6), "DIN82-RGV " & L.ToString, "",
                                      "D1", d1, "D2", d2, "B", B, "F1", F1, "F2", F2,
                                      "", -1, "", -1, "", -1, "", -1, "", -1,
                                      "", -1, "", -1, "", -1, "", -1, "", -1)

                D = {P(10, 0), P(10, 1), P(10, 2)}
                ' For type 5 Winkel is reused as the half-diagonal L/√2 (about 0.707 for L = 1),
                ' and AnzH is recomputed from it: sin(0.0707) ≈ 0.0707, giving Fix(44.4) = 44.
                Winkel = Sqrt(Pow(L / 2, 2) + Pow(L / 2, 2))
                dp = Math.Sin(Winkel / d1r)
                AnzH = Fix(PI / dp)

                ' Creates a pyramid from the ELinks values. It is taken as the last entity, turned
                ' about Z and Y, and moved outward to the radius d1r + L/2.
                CAD.CommandSend("(Command""_pyramid""(list 0 0 0) """ & ELinks & "," &
                                ELinks & """ """ & ELinks & """)", True, False)

                Linie_1 = CAD.Bereich.item(CAD.LetztesElementIndex - 1)

                CAD.RotateObjekt(Linie_1, P, 0, "Z", -PI / 4)
                CAD.RotateObjekt(Linie_1, P, 0, "Y", -PI / 2)

                E = {P(10, 0) + d1r + L / 2, P(10, 1), P(10, 2)}

                Linie_1.Move(D, E)

                E = D

                ' Each pass copies the pyramid, passes D and E to move, and arrays the copy around
                ' the axis; for L = 1 and B = 10 the step is about 1.414 and the loop runs 8
                ' times.
                For K = Winkel * 2 To B + Winkel * 2 Step Winkel * 2
                    E(2) = E(2) - Winkel * 2
                    Linie_2 = Linie_1.copy
                    Linie_2.move(D, E)

                    Linie_2.ArrayPolar(AnzH, 2 * PI, NK)
                Next

                ' A second pyramid row is set Winkel lower and turned about Z by π/(AnzH - 1)
                ' (about 0.073 rad for 44 copies). Its loop reaches B + 4*Winkel, one pass further
                ' than the first.
                CAD.CommandSend("(Command""_pyramid""(list 0 0 0) """ & ELinks & "," &
                                ELinks & """ """ & ELinks & """)", True, False)
                Linie_1 = CAD.Bereich.item(CAD.LetztesElementIndex - 1)
                CAD.RotateObjekt(Linie_1, P, 0, "Z", -PI / 4)
                CAD.RotateObjekt(Linie_1, P, 0, "Y", -PI / 2)

                E = {P(10, 0) + d1r + L / 2, P(10, 1), P(10, 2) - Winkel}

                Linie_1.Move(D, E)

                dp = PI / (AnzH - 1)

                CAD.RotateObjekt(Linie_1, P, 0, "Z", dp)

                E = D

                For K = Winkel * 2 To B + Winkel * 4 Step Winkel * 2
                    E(2) = E(2) - Winkel * 2
                    Linie_2 = Linie_1.copy
                    Linie_2.move(D, E)

                    Linie_2.ArrayPolar(AnzH, 2 * PI, NK)
                Next

                AlleVolumenKörperEins()

                ObenUndUntenBeschneidendEinzel(P, B)

            Case 7

                Xdata = Fu3D.StrXdata(EAllgemein, Sp.RA3(6), "DIN82-RKV " & L.ToString, "",
                                      "D1", d1, "D2", d2, "B", B, "F1", F1, "F2", F2,
                                      "", -1, "", -1, "", -1, "", -1, "", -1,
                                      "", -1, "", -1, "", -1, "", -1, "", -1)
                ELinks = L.ToString.Replace(",", ".")
                ' Type 7 uses a single pyramid row with pitch L, moved to radius d1r + L/2 and
                ' arrayed once per step from L to B + L.
                CAD.CommandSend("(Command""_pyramid""(list 0 0 0) """ & ELinks & "," &
                                ELinks & """ """ & ELinks & """)", True, False)

                Umfang = CAD.Bereich.item(CAD.LetztesElementIndex - 1)

                CAD.RotateObjekt(Umfang, P, 0, "Y", -PI / 2)
                D = {P(10, 0), P(10, 1), P(10, 2)}
                E = {P(10, 0) + d1r + L / 2, P(10, 1), P(10, 2)}
                Umfang.Move(D, E)


                D = {P(10, 0), P(10, 1), P(10, 2)}
                E = D

                For K = L To B + L Step L
                    E(2) = E(2) - L
                    Linie_2 = Umfang.copy
                    Linie_2.move(D, E)

                    Linie_2.ArrayPolar(AnzH, 2 * PI, NK)
                Next

                AlleVolumenKörperEins()

                ObenUndUntenBeschneidendEinzel(P, B)

            Case Else
                Xdata = Nothing
        End Select

        ' Sleeve between the radii held at points 1 and 2, extruded over the width B; the region
        ' at point 2 is subtracted from the region at point 1.
        Umfang = CAD.AddRegion(P, 1, 1)
        Umfang = CAD.AddExtruded(Umfang, -B, 0)
        Linie_1 = CAD.AddRegion(P, 2, 2)
        Linie_1 = CAD.AddExtruded(Linie_1, -B, 0)
        CAD.Subtraction3D(Umfang, Linie_1)

        ' Each chamfer subtracts a 45 degree tapered extrusion from a straight one of the same
        ' depth: F1 at the top face, and F2 upward from the bottom face. A chamfer of zero is
        ' skipped.
        If F1 > 0 Then
            Linie_1 = CAD.AddRegion(P, 3, 3)
            Linie_1 = CAD.AddExtruded(Linie_1, -F1, -alpha)

            Umfang = CAD.AddRegion(P, 2, 2)
            Umfang = CAD.AddExtruded(Umfang, -F1, 0)
            CAD.Subtraction3D(Umfang, Linie_1)
        End If
        If F2 > 0 Then
            Linie_1 = CAD.AddRegion(P, 4, 4)
            Linie_1 = CAD.AddExtruded(Linie_1, F2, -alpha)
            Umfang = CAD.AddRegion(P, 5, 5)
            Umfang = CAD.AddExtruded(Umfang, F2, 0)
            CAD.Subtraction3D(Umfang, Linie_1)
        End If
        AlleVolumenKörperEins()


        ' The centre line and the d2 circles go on one numbered layer, and the d1 circles go on
        ' another.
        Layer.NummerSeiteErstellenSetzen(5, "3E", False, True, True)

        CAD.AddLine(P, 14, 15, 0, 0)
        CAD.AddCircle(P, 21)
        CAD.AddCircle(P, 22)

        Layer.NummerSeiteErstellenSetzen(7, "3E", False, True, True)

        CAD.AddCircle(P, 19)
        CAD.AddCircle(P, 20)

        ' Object snapping is set to a fixed value after creation.
        CAD.ParameterSet("OSMODE", 4)
        CAD.ParameterSet("3DOSMODE", 0)

        Fu3D.erstellenEnde(Me, WieErstellen, Xdata, X)
    End Sub

    ''' <summary>
    ''' Trims the last entity in the drawing to the knurl width. It subtracts a solid extruded 3*bw
    ''' upward from the region at point 1 (z = 0), then one extruded 3*bw downward from the region
    ''' at point 18 (z = -bw). The result of the second subtraction is returned.
    ''' </summary>
    Private Function ObenUndUntenBeschneidendEinzel(P As Array, ByVal bw As Double)
        Dim Umfang, Linie_1

        Umfang = CAD.Bereich.item(CAD.LetztesElementIndex - 1)

        Linie_1 = CAD.AddRegion(P, 1, 1)
        Linie_1 = CAD.AddExtruded(Linie_1, bw * 3, 0)
        Umfang = CAD.Subtraction3D(Umfang, Linie_1)

        Linie_1 = CAD.AddRegion(P, 18, 18)
        Linie_1 = CAD.AddExtruded(Linie_1, -bw * 3, 0)
        Return CAD.Subtraction3D(Umfang, Linie_1)
    End Function

    ''' <summary>
    ''' Unions every entity on the BIM_SUBTRACT layer into one solid by a LISP selection filtered on
    ''' that layer.
    ''' </summary>
    Private Sub AlleVolumenKörperEins()
        CAD.CommandSend("(setq as(ssadd))(setq as(ssget ""X"" '((8 . ""BIM_SUBTRACT"")))" &
                            ")(command""_Union"" as """")", True, False)
    End Sub

    ''' <summary>
    ''' Applies the shared decimal setting "De3D" to all five numeric inputs; it is called on load
    ''' and when De changes.
    ''' </summary>
    Public Sub DezimalstellenAnzeigeEinstellen()
        Dim D As Decimal = Reg.Lesen("O_EI", "De3D")

        d1.DecimalPlaces = D
        d2.DecimalPlaces = D
        B.DecimalPlaces = D
        F1.DecimalPlaces = D
        F2.DecimalPlaces = D
    End Sub

    ''' <summary>
    ''' On mouse movement over the form or its menu items, passes whether the form holds the focus
    ''' to Fenster.InVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, Wahl.MouseMove, mnuTS.MouseMove,
        Wahl1.MouseMove, Wahl2.MouseMove, Wahl3.MouseMove, Wahl4.MouseMove, Wahl5.MouseMove, Wahl6.MouseMove, Wahl7.MouseMove,
        mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove,
        mnuTsOK0.MouseMove, mnuTsOK1.MouseMove, mnuTsOk2.MouseMove, mnuStVideo.MouseMove
        Fenster.InVordergrund(Me, Me.ContainsFocus)
    End Sub
End Class
End Namespace
