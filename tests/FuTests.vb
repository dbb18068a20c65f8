Imports System.Globalization
Imports System.Threading

''' <summary>
''' Regeln, auf denen die Aufträge aufbauen: Zahlen mit Dezimalkomma und -punkt, Winkel, die
''' Bohrerspitze und der 3D²-Datensatz aus StrXdata. Die Aufträge laufen unter deutscher
''' Landeseinstellung, deshalb auch diese Tests.
''' </summary>
Public Class FuTests
    Implements IDisposable

    Private ReadOnly AlteKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' Under de-DE the comma is the culture's decimal separator. The point cases below show
        ' that the functions do not depend on it.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = AlteKultur
    End Sub

    <Fact>
    Public Sub StringInDouble_liest_Normtabellen_und_LISP_Zahlen()
        Assert.Equal(12.5, Fu.StringInDouble("12,5"))
        ' Both separators read the same and surrounding spaces are ignored. A Double passes
        ' through, and empty, DBNull and Nothing all give 0.
        Assert.Equal(12.5, Fu.StringInDouble(" 12.5 "))
        Assert.Equal(0.75, Fu.StringInDouble(CObj(0.75)))
        Assert.Equal(0.0, Fu.StringInDouble(""))
        Assert.Equal(0.0, Fu.StringInDouble(DBNull.Value))
        Assert.Equal(0.0, Fu.StringInDouble(Nothing))
    End Sub

    <Fact>
    Public Sub DoubleInString_schreibt_Punkt_und_kommt_zurueck()
        ' The point is written even under de-DE, and -0.0001 appears without an exponent.
        Assert.Equal("2.5", Fu.DoubleInString(2.5))
        Assert.Equal("-0.0001", Fu.DoubleInString(-0.0001))
        Assert.Equal(1234.5678, Fu.StringInDouble(Fu.DoubleInString(1234.5678)))
    End Sub

    <Fact>
    Public Sub NachKommaNullEntfernen_kuerzt_nur_Nachkommastellen()
        Assert.Equal("12,5", Fu.NachKommaNullEntfernen("12,500"))
        ' 8D.ToString("F2") gives "8,00" under de-DE. The zeros and the separator both go, leaving
        ' "8".
        Assert.Equal("8", Fu.NachKommaNullEntfernen(8D.ToString("F2")))
        Assert.Equal("2.5", Fu.NachKommaNullEntfernen("2.50"))
        ' Without a separator nothing is cut, so the zeros of "100" stay.
        Assert.Equal("100", Fu.NachKommaNullEntfernen("100"))
    End Sub

    <Fact>
    Public Sub Winkel_umrechnen_und_auf_0_bis_2PI_bringen()
        Assert.Equal(Math.PI, Fu.GradInBogenmass(180), 12)
        Assert.Equal(90.0, Fu.BogenmassInGrad(Math.PI / 2), 12)
        ' -π/2 + 2π = 1.5π and 5π − 4π = π. 2π itself becomes 0, so results lie in [0, 2π).
        Assert.Equal(1.5 * Math.PI, Fu.BogenmassImmerPlusMax2PI(-Math.PI / 2), 12)
        Assert.Equal(Math.PI, Fu.BogenmassImmerPlusMax2PI(5 * Math.PI), 12)
        Assert.Equal(0.0, Fu.BogenmassImmerPlusMax2PI(2 * Math.PI), 12)
    End Sub

    <Fact>
    Public Sub LaengeBerechnen_Bohrerspitze_aus_Winkelliste()
        Dim Liste As New ComboBox
        Liste.Items.AddRange({"118°   Stahl", " 80°   Messing", "180°   Flach"})
        Liste.SelectedIndex = 0
        ' The leading number of the selected entry is read, giving 118 from "118°   Stahl".
        Dim Winkel As Double = Fu3D.WertAusListeLesen(Liste)
        Assert.Equal(118.0, Winkel)
        ' Die Vorgaben von Bohrung3D: D1 20, L1 12 gibt L2 18,00861 und zurück.
        Assert.Equal(18.00861, Fu3D.LängeBerechnen(2, 20, 12, 0, Winkel))
        ' Mode 1 runs the other way, from L2 back to L1, and gives 12 within four decimals.
        Assert.Equal(12.0, Fu3D.LängeBerechnen(1, 20, 0, 18.00861, Winkel), 4)
        Liste.SelectedIndex = 2
        ' The values agree with L2 = L1 + (D1/2)/tan(W/2): 10/tan 59° ≈ 6.00861 gives 18.00861. At
        ' 180°, tan 90° makes the tip 0, so L2 = L1 = 12.
        Assert.Equal(12.0, Fu3D.LängeBerechnen(2, 20, 12, 0, Fu3D.WertAusListeLesen(Liste)))
    End Sub

    <Fact>
    Public Sub StrXdata_hat_vier_Texte_und_15_Paare_mit_Dezimalpunkt()
        Dim S As String = Fu3D.StrXdata("B1", "Durchgangsbohrung", "ø20x20,5", "", "D1", 20.0, "L1", 20.5,
                                        "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
        Dim F() As String = S.Split("|"c)
        ' Four texts plus 15 pairs give 4 + 30 = 34 fields.
        Assert.Equal(34, F.Length)
        ' 20.0 is written as "20" and 20.5 with a point. An unused pair appears as "" and "-1".
        Assert.Equal({"B1", "Durchgangsbohrung", "ø20x20,5", "", "D1", "20", "L1", "20.5", "", "-1"}, F.Take(10).ToArray)

        ' Ein Aufruf mit einem leeren Paar zu viel (Tasche) ergibt dieselbe Länge.
        Dim Tasche As String = Fu3D.StrXdata("N2", "Tasche", "10x20x5", "", "B", 10, "L", 20, "T", 5, "R", 2, "F1", 0, "F2", 0,
                                             "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)
        ' Six filled pairs plus ten empty ones make 16, yet the result stays at 34 fields.
        Assert.Equal(34, Tasche.Split("|"c).Length)
        ' Ein "|" im Text verschiebt die Felder nicht.
        Assert.Equal(34, Fu3D.StrXdata("E1", "TEXT negativ", "A|B", "Arial", "H", 3.5).Split("|"c).Length)
    End Sub

End Class
