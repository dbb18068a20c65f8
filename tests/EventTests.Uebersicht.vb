Imports System.Reflection

Partial Public Class EventTests

    <Fact>
    Public Sub Übersicht_StilPmSetzen_StartetBemaßungsstilUndGibtDieÜbersichtFrei()
        ZeichnenVorbereiten()
        Dim Übersicht As Übersicht = Öffnen("UE")

        ' Ein Klick der Maus meldet die Schaltfläche der Leiste (ItemClicked); PerformClick tut
        ' das unter Mono nicht.
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Übersicht.mnuÜbersicht, {New ToolStripItemClickedEventArgs(Übersicht.mnuB_StilPmSetzen)})

        Assert.Contains("Command -DIMSTYLE", BricscadStandIn.Sitzung.Befehlsprotokoll)
        Assert.Contains("Command AIDIMSTYLE", BricscadStandIn.Sitzung.Befehlsprotokoll)
        Assert.True(Übersicht.Visible AndAlso Übersicht.Enabled)
        OhneFehler()
    End Sub

End Class
