' Menu handlers for the Profile form, each forwarding a click to a shared routine or helper. The
' five toolbar OK items call Erstellen with indexes 0 to 4. The expand and fix items store their
' checked state under Key, then call Fenster.Anpassen with argument 4. The flag aktuall is shared
' state: the expand handler ignores clicks while it is False.
Namespace ZendeRo_Win_25
Partial Public Class Profile
    Inherits System.Windows.Forms.Form

#Region "Menübefehle"

    Private Sub mnuStVideo_Click(sender As System.Object, e As System.EventArgs) Handles mnuStVideo.Click

        ' Caption, title, description and embed markup are each passed as a one-element string
        ' array.
        Video.Anzeigen(Text,
                       New String() {"3D Profile und Träger mit Gehrung und entlang eines Pfades"},
                       New String() {"Zeichnet verschiedene Profile und Träger in verschiedenen 2D-Ansichten oder erstellt einen 3D-Festkörper auch entlang eines Pfades (Polyline). Der integrierte Profil-Gehrungs-Editor erzeugt Gehrungen (Schrägen) an allen 3D-Profilen und Trägern."},
                       New String() {"<iframe width=""1280"" height=""720"" src=""https://www.youtube.com/embed/6RFZyY1sgBU"" title=""3D Profile und Träger mit Gehrung und entlang eines Pfades"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"})

    End Sub

    Private Sub mnuTsOK0_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOK0.Click
        ' The five OK handlers differ only in the index passed to Erstellen.
        Erstellen(0)
    End Sub

    Private Sub mnuTsOK1_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOK1.Click
        Erstellen(1)
    End Sub

    Private Sub mnuTsOk2_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOk2.Click
        Erstellen(2)
    End Sub

    Private Sub mnuTsOK3_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOK3.Click
        Erstellen(3)
    End Sub

    Private Sub mnuTsOK4_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsOK4.Click
        Erstellen(4)
    End Sub

    Private Sub mnuTsErw_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsErw.Click

        ' While aktuall is False, neither the stored setting nor the layout changes.
        If Not aktuall Then Exit Sub

        Call Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Call Fenster.Anpassen(Me, Key, 4)

    End Sub

    Private Sub mnuTsFix_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsFix.Click
        ' Unlike the expand item, this handler has no aktuall guard.
        Call Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call Fenster.Anpassen(Me, Key, 4)
    End Sub


    Private Sub mnuTsMin_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is False only during the minimize, so the expand handler would exit early if
        ' triggered then.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsHilf.Click
        Call Fu.HilfeDateiStart("profile.htm")
    End Sub

    Private Sub mnuTsAus_Click(sender As System.Object, e As System.EventArgs) Handles mnuTsAus.Click
        Call Close()
    End Sub

#End Region


End Class
End Namespace
