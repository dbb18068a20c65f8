Imports System.Resources
Imports System.Threading

' Jedes Fenster liest in InitializeComponent My.Resources (ZendeRo_Win_25.Resources) und seine
' eigene .resx (ComponentResourceManager: Bilder, Icons, ImageListStreamer, bei den lokalisierbaren
' Fenstern auch Lage, Größe und Texte der Steuerelemente).
Public Class ResourcesTests

    <Fact>
    Public Sub JedesFenster_ErzeugenUndZeigen_OhneFehlendeRessource()
        Fu.Init()
        Sp.AktuelleSpracheEinlesen()
        ' A Load that fails reaches MyApplication's error report; without a server it is shown,
        ' not uploaded, so the program does not restart inside the test.
        Strato.ServerVorgaben()
        Dim Port As Object = Reg.Lesen("Strato", "Port")
        Reg.Schreiben("Strato", "Port", 1)
        Dim Formulare As List(Of Type) = GetType(Scheiben).Assembly.GetTypes().Where(
            Function(T) GetType(Form).IsAssignableFrom(T) AndAlso Not T.IsAbstract AndAlso T.GetConstructor(Type.EmptyTypes) IsNot Nothing).ToList()
        Dim Fehler As New List(Of String)
        Dim Aktuell As Form = Nothing
        ' Ein Load, das scheitert, kommt über Application.ThreadException an. Gezählt wird nur eine
        ' fehlende Ressource; andere Gründe prüfen die Tests des jeweiligen Auftrags.
        Dim Melden As New ThreadExceptionEventHandler(
            Sub(s, e)
                If TypeOf e.Exception.GetBaseException() Is MissingManifestResourceException Then Fehler.Add(Aktuell.Name & ": " & e.Exception.GetBaseException().Message)
            End Sub)
        ' Schließt Meldungen und Dialoge, die ein Load öffnet.
        Dim Uhr As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                                     If F IsNot Aktuell Then F.Close()
                                 Next
                             End Sub
        AddHandler Application.ThreadException, Melden
        Uhr.Start()
        Try
            For Each T As Type In Formulare
                Try
                    Aktuell = CType(Activator.CreateInstance(T), Form)
                    Aktuell.Show()
                    Application.DoEvents()
                Catch Ex As Exception
                    If TypeOf Ex.GetBaseException() Is MissingManifestResourceException Then Fehler.Add(T.Name & ": " & Ex.GetBaseException().Message)
                Finally
                    ' As on closing (Fenster.WennMöglichSchließen): handlers stay quiet while disposing.
                    Try : CObj(Aktuell).aktuall = False : Catch : End Try
                    If Aktuell IsNot Nothing Then Aktuell.Dispose()
                    Aktuell = Nothing
                End Try
            Next
        Finally
            Uhr.Stop()
            RemoveHandler Application.ThreadException, Melden
            Reg.Schreiben("Strato", "Port", Port)
        End Try

        Assert.Contains(Formulare, Function(T) T.Name = "Muttern")
        Assert.Empty(Fehler)
    End Sub

End Class
