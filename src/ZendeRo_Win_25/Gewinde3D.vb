Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "3_GE". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.GE3(0), the same text the CAD menu shows for "3_GE" (CAD.10.vb).
''' </summary>
Public Class Gewinde3D
    Inherits LeeresFenster

    Public Const Key As String = "3_GE"

    Public Sub New()
        MyBase.New(Key, Function() Sp.GE3(0))
    End Sub
End Class
End Namespace
