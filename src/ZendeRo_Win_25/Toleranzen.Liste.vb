' Appends tolerance text to dimensions and texts the user picks in the CAD drawing, and lists the
' tolerances found on all such objects in the grid L3. TextÄndern hides this form while the user
' selects objects and shows it again afterwards. ListeAK reads each dimension, MText and
' multileader, works out a nominal value, splits the tolerance part of the text into letter and
' digit groups or signed deviations, and hands each pair to ListenToleranzenInListeSchreiben. The
' nurIso check box decides whether signed deviations are listed as well as ISO fits.
Imports ZendeRo_Win_25.ö_Speicher

Namespace ZendeRo_Win_25
Partial Class Toleranzen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid that receives one row per tolerance found; column SP1 also shows the message when no
    ''' drawing object is available.
    ''' </summary>
    Public WithEvents L3 As DataGridView
    ''' <summary>
    ''' When checked, ListeAK skips "+", "-" and "±" deviations and lists only letter/digit fits
    ''' such as H7.
    ''' </summary>
    Public WithEvents nurIso As CheckBox

    ''' <summary>
    ''' Adds T to each selected object; an empty T clears an existing dimension override instead of
    ''' adding anything.
    ''' </summary>
    Private Sub TextÄndern(ByVal T As String)
        If CAD.Start(True, True, Nothing) = False Then Exit Sub
        Fenster.EinAus(Me, False, True)
        ' Only the filtered entity types can be picked, so the Select Case below handles every
        ' type the selection can return.
        Dim Auswahlsatz = CAD.AuswahlsatzWählen("DIMENSION,ARC_DIMENSION,MTEXT,MULTILEADER", "")
        Dim ObjText As String
        Dim i, a, b As Short
        For i = 0 To Auswahlsatz.Count - 1
            Select Case Auswahlsatz.Item(i).ObjectName
                Case "AcDbMText", "AcDbMLeader"
                    ' MText and multileaders have no measured value, so T is appended to their
                    ' visible text directly.
                    Auswahlsatz.Item(i).TextString = Auswahlsatz.Item(i).TextString & T
                    Auswahlsatz.Item(i).Update()
                Case "AcDbRotatedDimension",
                     "AcDbDiametricDimension",
                     "AcDbRadialDimension",
                     "AcDbOrdinateDimension",
                     "AcDbAlignedDimension",
                     "AcDb2LineAngularDimension",
                     "AcDbArcDimension"
                    ObjText = Auswahlsatz.Item(i).TextOverride
                    If ObjText = "" Then
                        ' "<>" keeps the measured value shown by the dimension, so T follows the
                        ' measurement rather than replacing it.
                        Auswahlsatz.Item(i).TextOverride = "<>" & T
                        Auswahlsatz.Item(i).Update()
                    Else
                        If T = "" Then
                            Auswahlsatz.Item(i).TextOverride = ""
                            Auswahlsatz.Item(i).Update()
                        Else
                            ' InStr and InStrRev are 1-based: for "<>\A1;X}", a = 3 and b = 8, so
                            ' Substring(0, 2) keeps "<>" and Substring(8) keeps the empty tail.
                            ' This replaces the old formatted block from "\A" through the last "}"
                            ' with T.
                            a = InStr(ObjText, "\A")
                            b = InStrRev(ObjText, "}")
                            If a <> 0 And b <> 0 Then
                                Auswahlsatz.Item(i).TextOverride = ObjText.Substring(0, a - 1) & T & ObjText.Substring(b)
                            Else
                                Auswahlsatz.Item(i).TextOverride = ObjText & T
                            End If
                            Auswahlsatz.Item(i).Update()
                        End If
                    End If
            End Select
        Next
        ' Shows the form again; reached only after a successful CAD.Start, because the early exit
        ' happens before the form is hidden.
        Fenster.EinAus(Me, True, True)
    End Sub

    ''' <summary>
    ''' Rebuilds L3 from every dimension, MText and multileader in the drawing.
    ''' </summary>
    Private Sub ListeAK()
        Dim i, ii As Short
        Dim [CHAR] As String
        Dim strSplit As Array
        Dim vStr As Array
        Dim Tol As Boolean = nurIso.Checked
        Dim strFormat As String
        Dim objText As String = ""
        Dim strBef As String = ""
        Dim strOZ As String = ""
        Dim strNZ As String = ""
        Dim strTol As String = ""
        ' Any result other than 2 leaves only the message Sp.Tol(53) in a single full-width
        ' column.
        If CAD.ObjektSuchen(True) <> 2 Then
            L3.Rows.Clear()
            L3.Columns("SP1").Width = L3.Width
            L3.Rows.Add(Sp.Tol(53))
            L3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Exit Sub
        End If

        strFormat = Reg.Lesen(Key, "LNK")
        Dim Auswahlsatz = CAD.AuswahlsatzAlles("DIMENSION,ARC_DIMENSION,MTEXT,MULTILEADER")
        L3.Rows.Clear()
        L3.Columns("SP1").Width = 55
        Dim strLNK As String = Reg.Lesen(Key, "LNK")
        ' Columns SP3 and SP4 use the same number format that is used for the nominal value below.
        SP3.DefaultCellStyle.Format = strLNK
        SP4.DefaultCellStyle.Format = strLNK

        L3.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        For i = 0 To Auswahlsatz.Count - 1
            Dim objtyp = Auswahlsatz.item(i).EntityName
            Select Case Auswahlsatz.Item(i).ObjectName
                Case "AcDbMText", "AcDbMLeader"
                    Try
                        objText = Auswahlsatz.Item(i).TextString
                        ' Removes a leading alignment code, so the first part before ";" holds the
                        ' number itself.
                        If objText.StartsWith("\A1;") Then
                            objText = objText.Substring(4)
                        End If
                    Catch ex As Exception

                    End Try
                Case "AcDbRotatedDimension",
                     "AcDbDiametricDimension",
                     "AcDbRadialDimension",
                     "AcDbOrdinateDimension",
                     "AcDbAlignedDimension",
                     "AcDb2LineAngularDimension",
                     "AcDbArcDimension"
                    objText = Auswahlsatz.Item(i).TextOverride
            End Select
            ' A plain "<>" override holds no tolerance, so nothing is listed for it.
            If objText <> "<>" Then
                vStr = objText.Split(";")
                Select Case Auswahlsatz.Item(i).ObjectName
                    Case "AcDbMText", "AcDbMLeader"
                        Try
                            ' The nominal value of a text is taken before the first backslash; if
                            ' it cannot be parsed, it becomes "0" and the object is skipped.
                            strSplit = vStr(0).Split("\")
                            strBef = Fu.StringInDouble(strSplit(0).ToString)
                        Catch ex As Exception
                            strBef = "0"
                        End Try
                    Case "AcDb2LineAngularDimension"
                        ' Angular measurements are converted from radians to degrees before
                        ' formatting.
                        strBef = String.Format("{0:" & strFormat & "}", Fu.BogenmassInGrad(Auswahlsatz.Item(i).Measurement))
                        ' Trailing zeros are trimmed only when a decimal separator is present, so
                        ' "120" stays as it is while "12.500" becomes "12.5".
                        If strBef.Contains(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then strBef = strBef.TrimEnd("0")
                    Case "AcDbRotatedDimension",
                         "AcDbDiametricDimension",
                         "AcDbRadialDimension",
                         "AcDbOrdinateDimension",
                         "AcDbAlignedDimension",
                         "AcDbArcDimension"
                        strBef = String.Format("{0:" & strFormat & "}", Auswahlsatz.Item(i).Measurement)
                        If strBef.Contains(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator) Then strBef = strBef.TrimEnd("0")
                End Select
                If strBef <> "0" Then
                    ' Drops a separator left behind by zero trimming, e.g. "12.000" becomes "12."
                    ' and then "12".
                    strBef = strBef.TrimEnd(",")
                    strBef = strBef.TrimEnd(".")
                    ' Only texts that split into five or six parts carry a tolerance, and it is
                    ' read from the fifth part.
                    Select Case vStr.Length
                        Case 6
                            strTol = vStr(4).ToString
                        Case 5
                            strTol = vStr(4).ToString
                    End Select
                    If vStr.Length = 6 Or vStr.Length = 5 Then

                        ' Strips the closing stack characters so the scan below sees only the
                        ' tolerance values.
                        strTol = strTol.ToString().TrimEnd("}")
                        strTol = strTol.ToString().TrimEnd(";")
                        strTol = strTol.ToString().TrimEnd("^")
                        strOZ = ""
                        strNZ = ""
                        ' Letters collect in strOZ and digits in strNZ. For "H7^h6", the "^"
                        ' writes (H, 7), and the flush after the loop writes (h, 6).
                        For ii = 0 To strTol.Length - 1
                            [CHAR] = strTol.Substring(ii, 1)
                            Select Case [CHAR]
                                ' Skips the character after a backslash so that format codes are
                                ' not read as tolerance letters.
                                Case "\"
                                    ii += 1
                                ' A signed deviation ends the scan: the sign and the rest of the
                                ' text go into the list as a whole, or are ignored when nurIso is
                                ' checked.
                                Case "+" 'Tol oben
                                    If Tol = False Then ListenToleranzenInListeSchreiben(strBef, strTol.Substring(ii, 1), strTol.Substring(ii))
                                    Exit For
                                Case "-" 'Tol unten
                                    If Tol = False Then ListenToleranzenInListeSchreiben(strBef, strTol.Substring(ii, 1), strTol.Substring(ii))
                                    Exit For
                                Case "±"
                                    If Tol = False Then ListenToleranzenInListeSchreiben(strBef, strTol.Substring(ii, 1), strTol.Substring(ii))
                                    Exit For
                                ' "^" separates the upper and lower part of a stacked fit, so the
                                ' pair collected so far is written and the buffers are reset.
                                Case "^"
                                    If strOZ <> "" And strNZ <> "" Then
                                        ListenToleranzenInListeSchreiben(strBef, strOZ, strNZ)
                                        strOZ = ""
                                        strNZ = ""
                                    End If
                                Case "0" To "9"
                                    strNZ = strNZ & [CHAR]
                                Case "A" To "["
                                    strOZ = strOZ & [CHAR]
                                Case "a" To "z"
                                    strOZ = strOZ & [CHAR]
                            End Select
                        Next
                        ' Writes the last pair, which has no "^" after it; a group without both a
                        ' letter and a digit is dropped.
                        If strOZ <> "" And strNZ <> "" Then
                            ListenToleranzenInListeSchreiben(strBef, strOZ, strNZ)
                            strOZ = ""
                            strNZ = ""
                        End If
                    End If
                End If
            End If
        Next
    End Sub
End Class
End Namespace
