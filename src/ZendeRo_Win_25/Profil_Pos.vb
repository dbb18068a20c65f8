' Provides a dialog that tells its caller whether the user confirmed or aborted, opens the
' "profile.htm" help page, and turns the profile object a quarter turn about a recomputed
' insertion point. The menu handlers close the dialog and store the choice in Abbruch for the
' caller to read.
Imports BricscadApp
Imports BricscadDb
Namespace ZendeRo_Win_25
Public Class Profil_Pos
    Private ep1() As Double
    Private ep2() As Double
    Private ep() As Double
    ''' <summary>
    ''' Yes after OK and Abort after exit; stays DialogResult.None (0) if the dialog closes any
    ''' other way.
    ''' </summary>
    Public Abbruch As DialogResult
    Public EpVerschoben As Boolean

    Private Sub Profil_Pos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("profile.htm")
    End Sub

    Private Sub mnuTsOK0_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        Close()
        Abbruch = DialogResult.Yes
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
        Abbruch = DialogResult.Abort
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("profile.htm")
    End Sub

    Private Sub drehen_Click(sender As Object, e As EventArgs) Handles drehen.Click
        Dim DX As Double = CDbl(Lesen("M_PR", "X"))
        Dim DY As Double = CDbl(Lesen("M_PR", "Y"))
        Dim alpha As Short
        Dim ep() As Double
        ' CShort rounds, so a rotation of 89.9999° still counts as 90; angles other than the
        ' listed ones leave the point unchanged.
        alpha = CShort(BogenmassInGrad(CDbl(ProfilObjekt.Rotation)))
        ep = BCadObj.ActiveDocument.Utility.TranslateCoordinates(ProfilObjekt.InsertionPoint, AcCoordinateSystem.acWorld, AcCoordinateSystem.acUCS, 0)
        Select Case alpha
            Case 0, 360
                ep(0) = DY
            Case 90
                ' With DX=2 and DY=5, X moves 3 units lower and Y becomes 5.
                ep(0) -= (DY - DX)
                ep(1) = DY
            Case 180
                ep(0) = 0
                ep(1) = DX
            Case 270
                ep(0) = 0
                ep(1) = 0
        End Select
        ' The point is moved in UCS but stored and rotated about in world coordinates.
        ep = BCadObj.ActiveDocument.Utility.TranslateCoordinates(ep, AcCoordinateSystem.acUCS, AcCoordinateSystem.acWorld, 0)
        ProfilObjekt.InsertionPoint = ep
        ProfilObjekt.Rotate(ep, Math.PI / 2)
    End Sub
End Class
End Namespace
