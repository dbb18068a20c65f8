' Stand-in for BricsCAD: UNDO marks of a drawing. StartUndoMark begins a group (one open at a time,
' EndUndoMark closes it), UNDO _M sets a mark; UNDO _B goes back to the last mark or the begin of the
' open group: the block table and every space hold again the entities they held then (erased ones
' come back, later ones are erased). Changes to an entity's own properties, system variables and the
' UCS are not taken back.

Namespace BricscadStandIn

    Friend Class UndoMarke
        Friend Gruppe As Boolean
        Friend Blöcke As List(Of Raum)
        Friend Inhalt As New Dictionary(Of Raum, List(Of Element))
    End Class

    Partial Public Class Dokument

        Private ReadOnly mMarken As New List(Of UndoMarke)

        ''' <summary>A mark (Gruppe: the begin of a group, which ends the open one) as the drawing is now.</summary>
        Friend Sub MarkeSetzen(Gruppe As Boolean)
            If Gruppe Then GruppeSchließen()
            Dim m As New UndoMarke With {.Gruppe = Gruppe, .Blöcke = mBlöcke.Liste.ToList()}
            For Each r In m.Blöcke
                m.Inhalt(r) = r.Liste.ToList()
            Next
            mMarken.Add(m)
        End Sub

        Friend Sub GruppeSchließen()
            mMarken.RemoveAll(Function(m) m.Gruppe)
        End Sub

        ''' <summary>UNDO with option _M (mark) or _B (back); other options are only logged.</summary>
        Friend Sub Zurück(Option_ As String)
            Select Case Option_.Trim().TrimStart("_"c).ToUpperInvariant()
                Case "M", "MARK" : MarkeSetzen(False)
                Case "B", "BACK"
                    If mMarken.Count = 0 Then Sitzung.Notieren("  no mark: nothing undone") : Return
                    Dim m = mMarken(mMarken.Count - 1)
                    mMarken.RemoveAt(mMarken.Count - 1)
                    Dim alle As New HashSet(Of Element)(m.Inhalt.Values.SelectMany(Function(l) l))
                    For Each e In mBlöcke.Liste.SelectMany(Function(r) r.Liste).Where(Function(x) Not alle.Contains(x)).ToList()
                        e.Delete()
                    Next
                    mBlöcke.Liste.Clear()
                    mBlöcke.Liste.AddRange(m.Blöcke)
                    For Each r In m.Blöcke
                        r.Liste.Clear()
                        For Each e In m.Inhalt(r)
                            r.Anhängen(e).mGelöscht = False
                        Next
                    Next
                Case Else : Sitzung.Notieren("  UNDO option " & Option_ & " only logged")
            End Select
        End Sub

    End Class

End Namespace
