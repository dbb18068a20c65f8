Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "Z_SE". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Se(0), the same text the CAD menu shows for "Z_SE" (CAD.10.vb).
''' </summary>
Public Class Senkungen
    Inherits LeeresFenster

    Public Const Key As String = "Z_SE"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Se(0))
    End Sub
End Class
End Namespace
