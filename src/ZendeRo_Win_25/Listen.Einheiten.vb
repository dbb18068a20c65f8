' Builds drop-down style lists of unit strings for a category code: plain lengths, weights with
' their per-area and per-volume forms, volume-only weights, prices per each length, area, volume
' and weight unit, and areas and volumes. Each list is assembled as one comma-joined string and
' then split, so every returned array begins with an empty entry; an unknown code shows a message
' and returns Nothing.
Imports System.Data.Odbc
Imports Microsoft.Office.Interop

Namespace ZendeRo_Win_25
Partial Module Listen


    '############################
    Public Function Einheiten(Art As String) As Array
        ' Index 0 holds the length units, 1 the weight units and 2 the currency; the loops below
        ' combine these pieces.
        Dim Erg() As String = {"mm,cm,dm,m", "g,kg,t", "€"}
        Dim i, j As Int16
        Dim Län As Array = (Erg(0)).Split(",")
        Dim Wei As Array = (Erg(1)).Split(",")
        Dim Kost As Array = (Erg(2)).Split(",")
        Dim X As String

        X = ""
        Select Case Art
            Case "L" 'Sind aber immer 1-dimensional
                ' The leading comma yields {"", "mm", "cm", "dm", "m"}, five entries with an empty
                ' first one.
                Return ("," & Erg(0)).Split(",")
            Case "G"
                For i = 0 To Wei.Length - 1 'g,kg,t
                    X = X & "," & Wei(i)
                Next
                For i = 0 To Wei.Length - 1
                    'Ich mache keine Gewicht/m hier,da Gewicht =cbm
                    For j = 0 To Län.Length - 1
                        ' Weight comes before length in the combination, so i=0, j=1 gives
                        ' "g/cm²".
                        X = X & "," & Wei(i) & "/" & Län(j) & "²"
                    Next
                Next
                For i = 0 To Wei.Length - 1
                    'Ich mache keine Gewicht/m hier,da Gewicht =cbm
                    For j = 0 To Län.Length - 1
                        X = X & "," & Wei(i) & "/" & Län(j) & "³"
                    Next
                Next
                ' X started empty and each unit added a leading comma, so the split gives 1 empty
                ' + 3 + 12 + 12 = 28 entries.
                Return X.Split(",")

            Case "SG"
                For i = 0 To Wei.Length - 1
                    'Ich mache keine Gewicht/m hier,da Gewicht =cbm
                    For j = 0 To Län.Length - 1
                        X = X & "," & Wei(i) & "/" & Län(j) & "³"
                    Next
                Next
                ' 1 empty + 3 weights × 4 lengths = 13 entries.
                Return X.Split(",")
            Case "P"
                For i = 0 To Kost.Length - 1     '€
                    X = X & "," & Kost(i)       'Nur €  keine Stk oder St
                Next
                For i = 0 To Kost.Length - 1
                    For j = 0 To Län.Length - 1
                        X = X & "," & Kost(i) & "/" & Län(j)
                    Next

                    For j = 0 To Län.Length - 1
                        X = X & "," & Kost(i) & "/" & Län(j) & "²"
                    Next

                    For j = 0 To Län.Length - 1
                        X = X & "," & Kost(i) & "/" & Län(j) & "³"
                    Next

                    For j = 0 To Wei.Length - 1
                        X = X & "," & Kost(i) & "/" & Wei(j)
                    Next

                    For j = 0 To Wei.Length - 1
                        X = X & "," & Kost(i) & "/" & Wei(j) & "²"  'Nicht Kosten/Kosten
                    Next

                    For j = 0 To Wei.Length - 1
                        X = X & "," & Kost(i) & "/" & Wei(j) & "³"
                    Next
                Next
                ' 1 empty + "€" + 12 length-based + 9 weight-based combinations = 23 entries.
                Return X.Split(",")

            Case "V"
                X = ""
                For i = 0 To Län.Length - 1
                    X = X & "," & Län(i) & "²"
                Next

                For i = 0 To Län.Length - 1
                    X = X & "," & Län(i) & "³"
                Next
                ' 1 empty + 4 areas + 4 volumes = 9 entries.
                Return X.Split(",")
            Case Else
                ' Callers must handle the Nothing returned on the next line for any code other
                ' than L, G, SG, P or V.
                MsgBox("+++Fehler")
                Return Nothing
        End Select
    End Function

End Module
End Namespace
