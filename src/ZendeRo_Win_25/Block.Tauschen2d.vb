Imports BricscadApp
Imports System.IO
Namespace ZendeRo_Win_25
Partial Public Class Block

    ''' <summary>
    ''' 2D-Blöcke tauschen: Das eben gezeichnete Teil (Anfang bis Ende oder AuswahlSatz) wird als
    ''' Block geschrieben und ersetzt die gewählten Blockreferenzen. Der neue Block übernimmt wie in
    ''' Tauschen3dH2 Einfügepunkt und Drehung des alten. Mit Gewählt wird nur dieser eine Block
    ''' getauscht, sonst wählt der Benutzer die INSERTs im Fenster.
    ''' </summary>
    Shared Sub Tauschen2d(Optional AuswahlSatz As AcadSelectionSet = Nothing,
                          Optional Anfang As Integer = -1,
                          Optional Ende As Integer = -1,
                          Optional TeileNr As String = "",
                          Optional TeileMaß As String = "",
                          Optional Xdata As String = "",
                          Optional ZahnData() As String = Nothing,
                          Optional Gewählt As Object = Nothing)

        ' Wie in Einfügen2d: ohne Pfad wird das Teil als temporäre Blockdatei geschrieben.
        Dim PmBlockNamen() As String = Erstellen("", AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)
        Dim Pfad As String = Reg.Lesen("Pfad", "Temp") & PmBlockNamen(0) & ".dwg"
        Dim AlteBlöcke As New List(Of Object)
        Dim Enum1 As Integer

        If Gewählt Is Nothing Then
            CAD.Prompt("Block-Objekte wählen zum tauschen:", False, False)
            Dim Selektion As AcadSelectionSet = CAD.AuswahlsatzFenster("INSERT")
            If Selektion IsNot Nothing Then
                For Enum1 = Selektion.Count - 1 To 0 Step -1
                    AlteBlöcke.Add(Selektion.Item(Enum1))
                Next
            End If
        Else
            AlteBlöcke.Add(Gewählt)
        End If

        Layer.NullSetzen()

        For Each AlterBlock As Object In AlteBlöcke
            If AlterBlock.ObjectName = "AcDbBlockReference" Then

                Dim Position As Object = AlterBlock.InsertionPoint
                Dim Drehwinkel As Double = AlterBlock.Rotation

                ' Der alte Block wird vor dem Einfügen gelöscht, so ist der neue das letzte
                ' Element im Bereich.
                AlterBlock.Delete()

                Dim FertigesElement As Object = CAD.AddInsert(Pfad, Position, 1, 1, 1, Drehwinkel)

                Try
                    Select Case 0 = 0
                        Case FertigesElement Is Nothing
                        Case ZahnData Is Nothing = False : CAD.ASK_ZahnradInfoSchreiben(FertigesElement, ZahnData)
                        Case TeileNr = "" = False : CAD.ASK_TeileNrSchreiben(FertigesElement, TeileNr, TeileMaß, 0, 0, 0)
                    End Select
                Catch ex As Exception
                End Try

            End If
        Next

        If File.Exists(Pfad) Then File.Delete(Pfad)

    End Sub

End Class
End Namespace
