' Stand-in for BricsCAD: what the project management sends. -XREF _A file point [scale scale
' rotation] attaches a drawing as an external reference (a block named like the file, its entities
' from the Wblock store, referenced at the point); _R name reloads it from there; _D name detaches it
' (references and block). STLOUT objects "" _Y/_N file writes an ASCII STL file with the extents box
' of each selected solid. WMFOUT file objects "" writes the picture of PNGOUT.
Imports System.Globalization

Namespace BricscadStandIn

    Friend Module BefehleProjekt

        ''' <summary>Carries out command n when it is one of those above; False for any other command.</summary>
        Friend Function Ausführen(d As Dokument, n As String, q As Eingaben) As Boolean
            Select Case n
                Case "-XREF", "XREF" : Referenz(d, q)
                Case "STLOUT" : Stl(q)
                Case "WMFOUT"
                    Befehle3D.Bildausgabe(d, q.Text("File name"))
                    q.RestVerwerfen()
                Case Else : Return False
            End Select
            Return True
        End Function

        Private Sub Referenz(d As Dokument, q As Eingaben)
            Dim Wahl = q.Text("Option").Trim().TrimStart("_"c).ToUpperInvariant()
            Dim Namen = q.Text(If(Wahl = "A", "File to attach", "Reference name"))
            If Wahl = "A" Then
                Dim Block = d.BlockBeschaffen(Namen)
                d.AktuellerRaum.Anhängen(New Blockreferenz With {.mBlock = Block.mName, .mEinfüge = q.Punkt("Insertion point"), .mNormale = {0, 0, 1}})
                q.RestVerwerfen()
                Return
            End If
            Dim Vorhanden = d.mBlöcke.Suchen(Namen)
            If Vorhanden Is Nothing Then Return
            If Wahl = "D" Then
                For Each e In d.mModell.Liste.Concat(d.mPapier.Liste).OfType(Of Blockreferenz)().Where(Function(r) String.Equals(r.mBlock, Namen, StringComparison.OrdinalIgnoreCase)).ToList()
                    e.Delete()
                Next
                d.mBlöcke.Liste.Remove(Vorhanden)
            ElseIf Wahl = "R" Then
                Dim Inhalt = Sitzung.WblockLesen(Namen)
                If Inhalt Is Nothing Then Return
                Vorhanden.Liste.Clear()
                For Each e In Inhalt
                    Vorhanden.Anhängen(e.Duplikat())
                Next
            End If
        End Sub

        Private Sub Stl(q As Eingaben)
            Dim Körper = q.Auswahl().Where(Function(e) e.DxfName = "3DSOLID").ToList()
            q.Text("Binary")
            Dim Datei = q.Text("File name")
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("solid BricsCAD")
            For Each k In Körper
                Dim lo As Double() = Nothing, hi As Double() = Nothing
                k.Hülle(lo, hi)
                Dim P = Function(i As Integer) New Double() {If((i And 1) = 0, lo(0), hi(0)), If((i And 2) = 0, lo(1), hi(1)), If((i And 4) = 0, lo(2), hi(2))}
                ' Two triangles for each of the six faces of the box (corner bits x=1, y=2, z=4).
                For Each Seite In {New Integer() {0, 2, 3, 1}, New Integer() {4, 5, 7, 6}, New Integer() {0, 1, 5, 4}, New Integer() {2, 6, 7, 3}, New Integer() {0, 4, 6, 2}, New Integer() {1, 3, 7, 5}}
                    For Each Dreieck In {New Integer() {Seite(0), Seite(1), Seite(2)}, New Integer() {Seite(0), Seite(2), Seite(3)}}
                        sb.AppendLine(" facet normal 0 0 0").AppendLine("  outer loop")
                        For Each Ecke In Dreieck
                            sb.AppendLine("   vertex " & String.Join(" ", P(Ecke).Select(Function(w) w.ToString("R", CultureInfo.InvariantCulture))))
                        Next
                        sb.AppendLine("  endloop").AppendLine(" endfacet")
                    Next
                Next
            Next
            sb.AppendLine("endsolid BricsCAD")
            IO.File.WriteAllText(Datei, sb.ToString())
        End Sub

    End Module

End Namespace
