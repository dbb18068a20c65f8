Imports System.IO
Namespace ZendeRo_Win_25
Partial Public Class ProjektVerwaltung

    ''' <summary>
    ''' Verzeichnis des in L0 gewählten Projekts. Der Knotenname ist der volle Pfad mit dem
    ''' Trennzeichen am Ende (so setzt ihn auch ProjektVerwaltungUmbenennen), daher können
    ''' Dateinamen direkt angehängt werden. Ohne Auswahl gilt das gespeicherte
    ''' V_OE\ProjektVerzeichnisAK.
    ''' </summary>
    Public Function L0_GewähltesProjektVerzeichnis() As String
        If L0.SelectedNode IsNot Nothing Then Return L0.SelectedNode.Name
        Return If(Reg.Lesen(Key, "ProjektVerzeichnisAK"), "").ToString
    End Function

    ''' <summary>
    ''' Liest den Projektbaum L0 aus dem Stammverzeichnis (leer: V_OE\ProjektPfadAK) mit allen
    ''' Unterverzeichnissen. NeuEinlesen leert den Baum, sonst wird nur dieser Stamm ersetzt.
    ''' AllesAufklappen klappt alle Ebenen auf. UnterverzeichnisWählen wählt das Unterverzeichnis
    ''' V_OE\ProjektUnterVerzeichnisAK (z. B. eben heruntergeladen), sonst das zuletzt gewählte
    ''' V_OE\ProjektVerzeichnisAK. Die Wahl wird gespeichert und die Dateiüberwachung nachgeführt.
    ''' </summary>
    Public Sub L0_ProjektVerzeichnisAK(NeuEinlesen As Boolean, AllesAufklappen As Boolean, UnterverzeichnisWählen As Boolean, StammVerzeichnis As String)
        Dim Gesucht As String
        Dim Treffer() As TreeNode

        If StammVerzeichnis Is Nothing OrElse StammVerzeichnis = "" Then StammVerzeichnis = If(Reg.Lesen(Key, "ProjektPfadAK"), "").ToString
        If StammVerzeichnis = "" Then Exit Sub
        StammVerzeichnis = StammVerzeichnis.TrimEnd("\"c, "/"c) & Path.DirectorySeparatorChar
        Reg.Schreiben(Key, "ProjektPfadAK", StammVerzeichnis)
        If Not Directory.Exists(StammVerzeichnis) Then Exit Sub

        L0.BeginUpdate()
        If NeuEinlesen Then
            L0.Nodes.Clear()
        ElseIf L0.Nodes.ContainsKey(StammVerzeichnis) Then
            L0.Nodes.RemoveByKey(StammVerzeichnis)
        End If
        ' Der Stamm zeigt den Pfad ohne Trennzeichen am Ende, so ergibt FullPath eines Knotens
        ' seinen Pfad.
        L0.PathSeparator = Path.DirectorySeparatorChar
        Dim Stamm As TreeNode = L0.Nodes.Add(StammVerzeichnis, StammVerzeichnis.TrimEnd(Path.DirectorySeparatorChar))
        L0_UnterverzeichnisseEinlesen(Stamm)
        If AllesAufklappen Then Stamm.ExpandAll() Else Stamm.Expand()
        L0.EndUpdate()

        If UnterverzeichnisWählen Then
            Gesucht = StammVerzeichnis & If(Reg.Lesen(Key, "ProjektUnterVerzeichnisAK"), "").ToString
        Else
            Gesucht = If(Reg.Lesen(Key, "ProjektVerzeichnisAK"), "").ToString
        End If
        ' Gespeicherte Pfade enden mit "\" (OnlineBibliothek, ProjektVerwaltungUmbenennen).
        Treffer = L0.Nodes.Find(Gesucht.TrimEnd("\"c, "/"c) & Path.DirectorySeparatorChar, True)
        If Treffer.Length > 0 Then L0.SelectedNode = Treffer(0) Else L0.SelectedNode = Stamm
        Reg.Schreiben(Key, "ProjektVerzeichnisAK", L0.SelectedNode.Name)

        EventVerzeichnisseSetzen()
    End Sub

    Private Sub L0_UnterverzeichnisseEinlesen(Knoten As TreeNode)
        Dim Verzeichnisse() As String
        Try
            Verzeichnisse = Directory.GetDirectories(Knoten.Name)
        Catch ex As Exception
            Exit Sub
        End Try
        Array.Sort(Verzeichnisse, StringComparer.CurrentCultureIgnoreCase)
        For Each Verzeichnis As String In Verzeichnisse
            Dim VerzeichnisNamen As String = Path.GetFileName(Verzeichnis.TrimEnd("\"c, "/"c))
            L0_UnterverzeichnisseEinlesen(Knoten.Nodes.Add(Knoten.Name & VerzeichnisNamen & Path.DirectorySeparatorChar, VerzeichnisNamen))
        Next
    End Sub

    ''' <summary>
    ''' Richtet die Dateiüberwachung auf das gewählte Projektverzeichnis (DWG, WMF, DWL) und auf
    ''' den Projektstamm mit allen Unterverzeichnissen (L0) ein. Ein fehlendes Verzeichnis schaltet
    ''' die Überwachung ab.
    ''' </summary>
    Public Sub EventVerzeichnisseSetzen()
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Stamm As String = If(Reg.Lesen(Key, "ProjektPfadAK"), "").ToString

        For Each Wächter As FileSystemWatcher In {FSW_DWG, FSW_WMF, FSW_DWL}
            If Pfad <> "" AndAlso Directory.Exists(Pfad) Then
                Wächter.Path = Pfad
                Wächter.EnableRaisingEvents = True
            Else
                Wächter.EnableRaisingEvents = False
            End If
        Next
        If Stamm <> "" AndAlso Directory.Exists(Stamm) Then
            FSW_L0.Path = Stamm
            FSW_L0.IncludeSubdirectories = True
            FSW_L0.EnableRaisingEvents = True
        Else
            FSW_L0.EnableRaisingEvents = False
        End If
    End Sub

End Class
End Namespace
