' Draws an L-shaped steel angle from a start point eP, leg lengths A and B and thickness s, in one
' of three forms: a cross-section (Art "DR"), a solid extruded over length LG ("3D"), or a side
' view of length LG ("S1" to "S4"). Both routines fill a point table loArray with one row per
' point, holding X, Y, Z and a fourth value. They then pass index ranges of that table to
' AddLwPolyline, AddHatch, AddRegion, AddExtruded, AddLine and AddDimLinear. Before each group of
' entities there is a NummerSeiteErstellenSetzen call with its own number, and the checked states
' on Profile decide which groups are drawn.
Namespace ZendeRo_Win_25
Partial Module FU_Proflie

  ''' <summary>
  ''' Builds the section with rounded corners: r1 rounds the inner corner and r2 rounds both leg
  ''' ends.
  ''' </summary>
  Public Sub LStahlZeichnen(eP, A, B, s, r1, r2, LG, AbBe1, AbBe2, SA, SchWi, SchD, MUb, Art)
    Dim il
    ' Rows 0–5 hold the sharp outline and rows 6–15 the rounded outline, where row 15 repeats row
    ' 6. Row 16 is used only by the 3D length dimension.
    Dim loArray(16, 3) As Double
    Dim lsLKey As String

    lsLKey = Lesen(Key, "Lkey")
    With Profile
      Select Case Art
        Case "DR", "3D" 'Profil
          ' With eP = (0,0), A = 100, B = 80 and s = 10, the sharp corners are 0 (0,0), 1 (0,100),
          ' 2 (10,100), 3 (10,10), 4 (80,10) and 5 (80,0): up the A leg, across its end, down to
          ' the inner corner and out along the B leg.
          loArray(0, 0) = eP(0) : loArray(0, 1) = eP(1) : loArray(0, 2) = 0
          loArray(1, 0) = loArray(0, 0) : loArray(1, 1) = loArray(0, 1) + A : loArray(1, 2) = 0
          loArray(2, 0) = loArray(1, 0) + s : loArray(2, 1) = loArray(1, 1) : loArray(2, 2) = 0
          loArray(3, 0) = loArray(0, 0) + s : loArray(3, 1) = loArray(0, 1) + s : loArray(3, 2) = 0
          loArray(4, 0) = loArray(0, 0) + B : loArray(4, 1) = loArray(3, 1) : loArray(4, 2) = 0
          loArray(5, 0) = loArray(4, 0) : loArray(5, 1) = loArray(0, 1) : loArray(5, 2) = 0
          loArray(6, 0) = loArray(0, 0) : loArray(6, 1) = loArray(0, 1) : loArray(6, 2) = 0
          loArray(7, 0) = loArray(1, 0) : loArray(7, 1) = loArray(1, 1) : loArray(7, 2) = 0
          ' Rows 8–13 split each rounded corner into two points: 8/9 lie r2 before and below the
          ' end of the A leg, 10/11 lie r1 above and to the right of the inner corner, and 12/13
          ' lie r2 before and below the end of the B leg. With r2 = 0, pairs 8/9 and 12/13
          ' collapse onto their sharp corners.
          loArray(8, 0) = loArray(2, 0) - r2 : loArray(8, 1) = loArray(2, 1) : loArray(8, 2) = 0
          loArray(9, 0) = loArray(2, 0) : loArray(9, 1) = loArray(2, 1) - r2 : loArray(9, 2) = 0
          loArray(10, 0) = loArray(3, 0) : loArray(10, 1) = loArray(3, 1) + r1 : loArray(10, 2) = 0
          loArray(11, 0) = loArray(3, 0) + r1 : loArray(11, 1) = loArray(3, 1) : loArray(11, 2) = 0
          loArray(12, 0) = loArray(4, 0) - r2 : loArray(12, 1) = loArray(4, 1) : loArray(12, 2) = 0
          loArray(13, 0) = loArray(4, 0) : loArray(13, 1) = loArray(4, 1) - r2 : loArray(13, 2) = 0
          loArray(14, 0) = loArray(5, 0) : loArray(14, 1) = loArray(5, 1) : loArray(14, 2) = 0
          loArray(15, 0) = loArray(6, 0) : loArray(15, 1) = loArray(6, 1) : loArray(15, 2) = 0
          ' Only rows 9, 11 and 13 get a nonzero fourth value, and the inner corner (11) has the
          ' opposite sign because it turns the other way from the two leg ends.
          loArray(9, 3) = -0.414214
          loArray(11, 3) = 0.414214
          loArray(13, 3) = loArray(9, 3)
          ' The sharp outline 0–5 is added on top in both the DR and 3D cases whenever .mH is
          ' checked.
          If .mH.Checked = True Then
            Call NummerSeiteErstellenSetzen(7, "ME", True, True, True)
            Call AddLwPolyline(loArray, 0, 5, True)
          End If
          'Schräge
          If Art = "DR" Then
            If .iSch.Checked = True Then
              Call NummerSeiteErstellenSetzen(8, "ME", True, True, True)
              ' The hatch boundary runs from 6 to 15, including the repeated start point, while
              ' the outline below stops at 14 and is closed by its flag instead.
              AddHatch(loArray, 6, 15, -1, -1, CSng(SA), CSng(SchWi), SchD, 0)
            End If
            'Normale Profilumgrenzung
            If .vZ.Checked = False Then
              Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            Else
              Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
            End If
            il = AddLwPolyline(loArray, 6, 14, True)

            'Maße
            If .mB.Checked = True Then
              Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
              ' These dimensions measure the height A (6 to 7), the leg thickness s (1 to 2) and
              ' the width B (6 to 14).
              Call AddDimLinear(loArray, 6, 7, -AbBe1, "V", "")
              Call AddDimLinear(loArray, 1, 2, AbBe1, "H", "")
              Call AddDimLinear(loArray, 6, 14, -AbBe1, "H", "")
            End If
          Else
            'Aussparung
            loArray(16, 0) = loArray(14, 0) : loArray(16, 1) = loArray(14, 1) - LG : loArray(16, 2) = 0

            'Außengrundriss
            Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            ' The region built from the rounded outline is extruded through -LG, which is the same
            ' length that row 16 measures.
            il = AddExtruded(AddRegion(loArray, 6, 15), -LG, 0)
            'Maße
            If .mB.Checked = True Then
              Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
              ' Each dimension is created in the section plane and then turned a quarter turn
              ' about X or Y around one of its own points, which keeps that point fixed while the
              ' dimension leaves the plane.
              Call RotateObjekt(AddDimLinear(loArray, 6, 14, AbBe1, "H", ""), loArray, 6, "X", Math.PI / 2)
              Call RotateObjekt(AddDimLinear(loArray, 6, 7, -AbBe1, "V", ""), loArray, 6, "Y", Math.PI / 2)
              Call RotateObjekt(AddDimLinear(loArray, 14, 16, AbBe1, "V", ""), loArray, 14, "X", Math.PI / 2)
              Call RotateObjekt(AddDimLinear(loArray, 7, 9, AbBe1, "H", ""), loArray, 7, "X", Math.PI / 2)
            End If
          End If
        Case "S1", "S2", "S3", "S4" '3D Hohlprofil
          ' For S3 and S4 the height becomes B, so the same rectangle code shows either leg from
          ' the side. Because A is passed by value, the caller's value is not changed.
          If Art = "S1" Or Art = "S2" Then A = A Else A = B
          loArray(0, 0) = eP(0) : loArray(0, 1) = eP(1) : loArray(0, 2) = 0
          loArray(1, 0) = loArray(0, 0) : loArray(1, 1) = loArray(0, 1) + A : loArray(1, 2) = 0
          ' Rows 0–3 form a rectangle LG long and A (or B) high, and rows 4–5 form the line at
          ' height s that runs along the full length.
          loArray(2, 0) = loArray(1, 0) + LG : loArray(2, 1) = loArray(1, 1) : loArray(2, 2) = 0
          loArray(3, 0) = loArray(2, 0) : loArray(3, 1) = loArray(0, 1) : loArray(3, 2) = 0
          loArray(4, 0) = loArray(0, 0) : loArray(4, 1) = loArray(0, 1) + s : loArray(4, 2) = 0
          loArray(5, 0) = loArray(4, 0) + LG : loArray(5, 1) = loArray(4, 1) : loArray(5, 2) = 0
          If .vZ.Checked = False Then
            Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
          Else
            Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
          End If
          il = AddLwPolyline(loArray, 0, 3, True)
          ' For S1 and S3 only the thickness line is switched to number 3; for S2 and S4 it keeps
          ' the outline's number.
          If Art = "S1" Or Art = "S3" Then Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
          Call AddLine(loArray, 4, 5, 0, 0)

          'Maße
          If .mB.Checked = True Then
            Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
            ' The overall height is offset by AbBe1 + AbBe2 so that it sits outside the 0–4
            ' thickness dimension, which is offset by AbBe1 alone.
            Call AddDimLinear(loArray, 0, 1, -AbBe1 - AbBe2, "V", "")
            Call AddDimLinear(loArray, 1, 2, AbBe1, "H", "")
            Call AddDimLinear(loArray, 0, 4, -AbBe1, "V", "")
          End If
      End Select
    End With
  End Sub

  ''' <summary>
  ''' Draws the same shapes with sharp corners only, so there are no radius parameters and the point
  ''' table is smaller.
  ''' </summary>
  Public Sub LStahlZeichnenEinfach(eP As Object, A As Double, B As Double, s As Object, LG As Object, AbBe1 As Object, AbBe2 As Object, SA As Object, SchWi As Object, SchD As Object, MUb As Object, Art As Object)
    Dim Hp
    ' Rows 0–5 are the outline, row 6 repeats row 0 to close the hatch and region boundaries, and
    ' row 7 is the far end of the length dimension.
    Dim loArray(8, 3) As Double
    Dim hoObject
    Dim lsLKey As String

    lsLKey = Lesen(Key, "Lkey")
    With Profile
      Select Case Art
        Case "DR", "3D" 'Profil
          loArray(0, 0) = eP(0) : loArray(0, 1) = eP(1) : loArray(0, 2) = 0
          loArray(1, 0) = loArray(0, 0) : loArray(1, 1) = loArray(0, 1) + A : loArray(1, 2) = 0
          loArray(2, 0) = loArray(1, 0) + s : loArray(2, 1) = loArray(1, 1) : loArray(2, 2) = 0
          loArray(3, 0) = loArray(0, 0) + s : loArray(3, 1) = loArray(0, 1) + s : loArray(3, 2) = 0
          loArray(4, 0) = loArray(0, 0) + B : loArray(4, 1) = loArray(3, 1) : loArray(4, 2) = 0
          loArray(5, 0) = loArray(4, 0) : loArray(5, 1) = loArray(0, 1) : loArray(5, 2) = 0
          loArray(6, 0) = loArray(0, 0) : loArray(6, 1) = loArray(0, 1) : loArray(6, 2) = 0
          ' Row 7 lies LG below the end of the B leg; for example, with eP = (0,0), B = 80 and LG
          ' = 500 it is (80, -500).
          loArray(7, 0) = loArray(4, 0) : loArray(7, 1) = loArray(0, 1) - LG : loArray(7, 2) = 0
          Hp = Polar(loArray, 0, Angle(loArray, 0, 3), Distance(loArray, 0, 3) / 2)
          loArray(8, 0) = Hp(0) : loArray(8, 1) = Hp(1) : loArray(8, 2) = Hp(2)
          'Schräge
          If Art = "DR" Then
            If .iSch.Checked = True Then
              Call NummerSeiteErstellenSetzen(8, "ME", True, True, True)
              ' The hatch uses 0–6, including the closing duplicate, while the polyline uses 0–5
              ' and is closed by its flag.
              AddHatch(loArray, 0, 6, -1, -1, CSng(SA), CSng(SchWi), SchD, 0)
            End If
            'Normale Profilumgrenzung
            If .vZ.Checked = False Then
              Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            Else
              Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
            End If
            hoObject = AddLwPolyline(loArray, 0, 5, True)

            'Maße
            If .mB.Checked = True Then
              Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
              Call AddDimLinear(loArray, 0, 1, -AbBe1, "V", "")
              Call AddDimLinear(loArray, 1, 2, AbBe1, "H", "")
              Call AddDimLinear(loArray, 0, 5, -AbBe1, "H", "")
            End If
          Else
            'Außengrundriss
            Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
            hoObject = AddExtruded(AddRegion(loArray, 0, 6), -LG, 0)
            'Maße
            If .mB.Checked = True Then
              Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
              ' The 5-to-6 dimension measures the width B, and each dimension pivots on a point it
              ' passes through.
              Call RotateObjekt(AddDimLinear(loArray, 5, 6, AbBe1, "H", ""), loArray, 0, "X", Math.PI / 2)
              Call RotateObjekt(AddDimLinear(loArray, 0, 1, -AbBe1, "V", ""), loArray, 0, "Y", Math.PI / 2)
              Call RotateObjekt(AddDimLinear(loArray, 1, 2, AbBe1, "H", ""), loArray, 1, "X", Math.PI / 2)
              Call RotateObjekt(AddDimLinear(loArray, 5, 7, AbBe1, "V", ""), loArray, 5, "X", Math.PI / 2)
            End If
          End If
        Case "S1", "S2", "S3", "S4" '3D Hohlprofil
          loArray(0, 0) = eP(0) : loArray(0, 1) = eP(1) : loArray(0, 2) = 0
          If Art = "S1" Or Art = "S2" Then
            loArray(1, 0) = loArray(0, 0) : loArray(1, 1) = loArray(0, 1) + A : loArray(1, 2) = 0
          Else
            ' S3 and S4 take height B here, which matches the A = B swap in LStahlZeichnen.
            loArray(1, 0) = loArray(0, 0) : loArray(1, 1) = loArray(0, 1) + B : loArray(1, 2) = 0
          End If
          loArray(2, 0) = loArray(1, 0) + LG : loArray(2, 1) = loArray(1, 1) : loArray(2, 2) = 0
          loArray(3, 0) = loArray(2, 0) : loArray(3, 1) = loArray(0, 1) : loArray(3, 2) = 0
          loArray(4, 0) = loArray(0, 0) : loArray(4, 1) = loArray(0, 1) + s : loArray(4, 2) = 0
          loArray(5, 0) = loArray(4, 0) + LG : loArray(5, 1) = loArray(4, 1) : loArray(5, 2) = 0
          If .vZ.Checked = False Then
            Call NummerSeiteErstellenSetzen(1, "ME", True, True, True)
          Else
            Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
          End If
          hoObject = AddLwPolyline(loArray, 0, 3, True)
          If Art = "S1" Or Art = "S3" Then Call NummerSeiteErstellenSetzen(3, "ME", True, True, True)
          Call AddLine(loArray, 4, 5, 0, 0)

          'Maße
          If .mB.Checked = True Then
            Call NummerSeiteErstellenSetzen(9, "ME", True, True, True)
            ' This uses the same stacked offsets as LStahlZeichnen, so the overall height stays
            ' outside the thickness dimension.
            Call AddDimLinear(loArray, 0, 1, -AbBe1 - AbBe2, "V", "")
            Call AddDimLinear(loArray, 1, 2, AbBe1, "H", "")
            Call AddDimLinear(loArray, 0, 4, -AbBe1, "V", "")
          End If
      End Select
    End With
  End Sub

  End Module
End Namespace
