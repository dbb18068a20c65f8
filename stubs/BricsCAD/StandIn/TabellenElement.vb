' Stand-in for BricsCAD: a table entity as the TABLE command makes it (columns, rows, insertion point
' at the top left corner). Cells hold text; a row is as high as the data text height of its table
' style plus both cell margins, a new column is 20 wide.
Imports BricscadDb

Namespace BricscadStandIn

    Public Class TabellenElement
        Inherits PlatzElement
        Implements AcadTable

        Friend mZellen As New List(Of String())
        Friend mBreiten As New List(Of Double)
        Friend mMaßstab As Double = 1
        Private mStil As String = "Standard"

        Friend Sub New(Spalten As Integer, Zeilen As Integer)
            For i = 1 To Spalten : mBreiten.Add(20) : Next
            For i = 1 To Zeilen : mZellen.Add(Enumerable.Repeat("", Spalten).ToArray()) : Next
        End Sub

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbTable"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "ACAD_TABLE"
            End Get
        End Property

        Public Property StyleName As String Implements AcadTable.StyleName
            Get
                Return mStil
            End Get
            Set(value As String)
                If Stil(value) Is Nothing Then Throw Fehler.NichtGefunden(value)
                mStil = value
            End Set
        End Property

        Private Shared Function Stil(Name As String) As Tabellenstil
            Return CType(Sitzung.Dokument.mWörterbücher.Suchen("ACAD_TABLESTYLE").Einträge.Suchen(Name), Tabellenstil)
        End Function

        Public Sub SetCellValue(row As Integer, col As Integer, val As Object) Implements AcadTable.SetCellValue
            ' The value is kept only as text, so a number set here reads and dumps as its string,
            ' while the host keeps the cell's data type.
            mZellen(row)(col) = CStr(val)
        End Sub

        Public Sub SetColumnWidth(col As Integer, Width As Double) Implements AcadTable.SetColumnWidth
            mBreiten(col) = Width / mMaßstab
        End Sub

        Public Sub DeleteRows(row As Integer, Rows As Integer) Implements AcadTable.DeleteRows
            mZellen.RemoveRange(row, Rows)
        End Sub

        Private Function Zeilenhöhe() As Double
            Dim s = Stil(mStil), h = 2.5, rand = 1.5
            If s IsNot Nothing Then
                rand = s.VertCellMargin
                If s.Zeilen.ContainsKey(4) Then
                    For Each Teil In s.Zeilen(4).Split(" "c)
                        If Teil.StartsWith("height=") Then TextAlsZahl(Teil.Substring(7), h)
                    Next
                End If
            End If
            Return h + 2 * rand
        End Function

        Public ReadOnly Property Height As Double Implements AcadTable.Height
            Get
                Return mZellen.Count * Zeilenhöhe() * mMaßstab
            End Get
        End Property

        Public ReadOnly Property Width As Double Implements AcadTable.Width
            Get
                Return mBreiten.Sum() * mMaßstab
            End Get
        End Property

        Friend Overrides Sub Abbilden(m As Abbildung)
            mMaßstab *= m.Maßstab
            MyBase.Abbilden(m)
        End Sub

        Friend Overrides Function Geometrie() As String
            Return LageText() & " style=""" & mStil & """ width=" & Zahl(Width) & " height=" & Zahl(Height) &
                " cells=""" & String.Join(" | ", mZellen.Select(Function(z) String.Join(";", z))) & """"
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Dim x = Richtung(), y = Einheit(Kreuz(mNormale, x))
            Return New List(Of Double()) From {mEinfüge, Plus(mEinfüge, Mal(x, Width)), Plus(mEinfüge, Mal(y, -Height)), Plus(mEinfüge, Plus(Mal(x, Width), Mal(y, -Height)))}
        End Function

        Protected Overrides Sub Tiefenkopie()
            MyBase.Tiefenkopie()
            mZellen = mZellen.Select(Function(z) CType(z.Clone(), String())).ToList()
            mBreiten = mBreiten.ToList()
        End Sub
    End Class

End Namespace
