Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Threading
Imports BricscadStandIn

''' <summary>
''' Texte der Sprachdatei dort, wo das Programm sie zeigt: die Reihen der
''' 3D²-Senkungen, die Namen der Stufenbohrungen, die Aufforderungen von B_WE und B_SO und die
''' Werkzeugkästen im BricsCAD-Menü.
''' </summary>
Public Class NamenUndAufforderungenTests
    Implements IDisposable

    ''' <summary>
    ''' Saved before the constructor switches to de-DE, restored in Dispose.
    ''' </summary>
    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Fu.Init()
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Layer.Vorgaben(False)
        Definitionen.Programm.Lizenziert = True
        Definitionen.Programm.ProgArtWahl = 2
        Sitzung.Neu()
        Sitzung.AntwortenLeeren()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Disposes a copy of the open forms, since disposing removes each from OpenForms.
            F.Dispose()
        Next
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub SE_jeder_Reihenknopf_zeigt_die_Reihe_die_er_nennt()
        Dim F = Starten(Of Senkung3D)("3_SE")
        ' REIHE_0 shows every series, so the browser lists f, g and m.
        F.REIHE_0.Checked = True
        Assert.Equal("Alle Reihen", F.REIHE_0.Text)
        ' Reihen sorts and removes duplicates, so the order f, g, m is alphabetical, not the order
        ' of the buttons.
        Assert.Equal({"f", "g", "m"}, Reihen(F))
        For Each Fall In {(F.REIHE_1, "fein"), (F.REIHE_2, "mittel"), (F.REIHE_3, "grob")}
            Fall.Item1.Checked = True
            Assert.Equal("Reihe " & Fall.Item2, Fall.Item1.Text)
            ' The first letter of fein, mittel, grob gives f, m, g; with that button checked only
            ' that one letter may appear.
            Assert.Equal({Fall.Item2.Substring(0, 1)}, Reihen(F))
        Next
    End Sub

    <Fact>
    Public Sub BO_Stufenbohrungen_tragen_ihren_Namen_im_Block_und_in_den_Daten()
        ' Each case holds the value for W, the short tag and the full name of the bore.
        For Each Fall In {(3, "B3", "Durchgangs-Stufenbohrung"), (4, "B4", "Sackloch-Stufenbohrung")}
            Reg.Schreiben("3_BO", "W", Fall.Item1)
            Dim F = Starten(Of Bohrung3D)("3_BO")
            ' W 3 belongs to the Wahl3 button and W 4 to Wahl4; the tooltip must show the full
            ' name.
            Assert.Equal(Fall.Item3, If(Fall.Item1 = 3, F.Wahl3, F.Wahl4).ToolTipText)
            Sitzung.Antwort("0,0,0", "0")
            F.mnuTsOK0.PerformClick()
            F.Close()
            Dim Ref = Zeilen("Model" & vbTab & "AcDbBlockReference").Last()
            ' The extended data must begin with the short tag, then the full name.
            Assert.Contains("ZENDERO_3D2[1000=" & Fall.Item2 & ";1000=" & Fall.Item3 & ";", Ref)
            ' The block name, between the first pair of quotes, starts with the full name.
            Assert.StartsWith(Fall.Item3, Ref.Split(""""c)(1))
        Next
    End Sub

    <Fact>
    Public Sub B_WE_und_B_SO_fragen_nach_Ausgangsmaß_und_Basispunkt()
        Dim Modell As Object = CreateObject(BcadSchlüsselNamen).ActiveDocument.ModelSpace
        ' A horizontal dimension from 0,0 to 50,0 with its line at height 10 is what B_WE picks as
        ' entity 0.
        Modell.AddDimRotated(New Double() {0, 0, 0}, New Double() {50, 0, 0}, New Double() {25, 10, 0}, 0)
        ' Answers: entity 0, point 100,0 and two empty inputs that end the prompts.
        Sitzung.Antwort("E:0", "100,0", "", "")
        CAD.FunktionStarten(Nothing, "B_WE", "", "BC")
        Assert.Contains(Sitzung.Befehlsprotokoll, Function(z) z.EndsWith("Weiter: Ausgangsmaß wählen"))

        ' B_SO gets base point 0,0, a selection of everything, then an empty input.
        Sitzung.Antwort("0,0", "S:*", "")
        CAD.FunktionStarten(Nothing, "B_SO", "", "BC")
        Assert.Contains(Sitzung.Befehlsprotokoll, Function(z) z.StartsWith("Prompt: ") AndAlso z.EndsWith("Basispunkt angeben"))
    End Sub

    <Fact>
    Public Sub Werkzeugkästen_zeigen_die_Leiste_die_sie_nennen()
        For Each Datei In IO.Directory.GetFiles(Reg.Lesen("Pfad", "Menü"))
            IO.File.Delete(Datei)
        Next
        Assert.True(CAD.Start(False, True))
        Dim Mns = IO.File.ReadAllText(Reg.Lesen("Pfad", "Menü") & "PMmechanical3D².mns")
        ' Captures each toolbar's id TBn and the name after "PM " in its _Toolbar line.
        Dim Leisten = Regex.Matches(Mns, "\*\*(TB\d+)\r?\n\S+ +\[_Toolbar\(""PM ([^""]+)""").Cast(Of Match)
        ' Captures the bracketed label of each menu entry and the TBn id its show command opens.
        Dim Einträge = Regex.Matches(Mns, "\[([^\]]+)\]\^C\^C\^P\(command""_toolbar""""[^.]+\.(TB\d+)""""_show""\)\(princ\)").Cast(Of Match)
        ' Only toolbars TB3 to TB8 are compared, in file order.
        Dim Namen = Leisten.Where(Function(m) m.Groups(1).Value Like "TB[3-8]").Select(Function(m) m.Groups(2).Value).ToArray()
        Assert.Equal({"Symbole", "Bemaßung", "Maschinenelemente", "Verwaltung", "Programme", "Optionen"}, Namen)
        For Each Leiste In Leisten.Where(Function(m) m.Groups(1).Value Like "TB[3-8]")
            ' Single requires exactly one entry opening each toolbar, and its label must equal the
            ' toolbar's name.
            Assert.Equal(Leiste.Groups(2).Value, Einträge.Single(Function(e) e.Groups(2).Value = Leiste.Groups(1).Value).Groups(1).Value)
        Next
    End Sub

    ' Die Reihen (letzter Buchstabe) der Senkungen im Browser, sortiert und ohne Doppelte.
    Private Shared Function Reihen(F As Senkung3D) As String()
        ' Takes the last word of each node text; keeping only one-letter words drops nodes without
        ' a series letter.
        Return F.L.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim.Split(" "c).Last()).
            Where(Function(r) r.Length = 1).Distinct().OrderBy(Function(r) r).ToArray()
    End Function
End Class
