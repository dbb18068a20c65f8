Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "V_NE". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.ND(0), the same text the CAD menu shows for "V_NE" (CAD.10.vb).
''' </summary>
Public Class Neu
    Inherits LeeresFenster

    Public Const Key As String = "V_NE"

    Public Sub New()
        MyBase.New(Key, Function() Sp.ND(0))
    End Sub
End Class
End Namespace
