' Stand-in for BricsCAD: the geometric tolerance (feature control frame) that ModelSpace.AddTolerance
' creates: its GDT text, insertion point, direction and scale, shown as such in the dump.
Imports BricscadDb

Namespace BricscadStandIn

    Partial Public Class Raum
        Public Function AddTolerance(Text As String, InsertionPoint As Object, Direction As Object) As Toleranz
            Dim r = Pkt(Direction)
            ' Only the angle of the direction in the XY plane is kept and any Z part is dropped,
            ' while the host keeps the full direction vector.
            Return Anhängen(New Toleranz With {.mText = Text, .mEinfüge = Pkt(InsertionPoint), .mDrehung = Winkel(r(0), r(1))})
        End Function
    End Class

    Public Class Toleranz
        Inherits PlatzElement

        Friend mText As String, mFaktor As Double = 1

        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbFcf"
            End Get
        End Property

        Friend Overrides ReadOnly Property DxfName As String
            Get
                Return "TOLERANCE"
            End Get
        End Property

        Public Property TextString As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
            End Set
        End Property

        Public Property ScaleFactor As Double
            Get
                Return mFaktor
            End Get
            Set(value As Double)
                mFaktor = value
            End Set
        End Property

        Friend Overrides Sub Abbilden(m As Abbildung)
            mFaktor *= m.Maßstab
            MyBase.Abbilden(m)
        End Sub

        Friend Overrides Function Geometrie() As String
            Return LageText() & " scale=" & Zahl(mFaktor) & " text=""" & mText & """"
        End Function

        Friend Overrides Function Hüllpunkte() As List(Of Double())
            Return New List(Of Double()) From {Kopie(mEinfüge)}
        End Function
    End Class
End Namespace
