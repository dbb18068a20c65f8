Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "O_PE". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.PosEi(0), the same text the CAD menu shows for "O_PE" (CAD.10.vb).
''' </summary>
Public Class PosEigenschaften
    Inherits LeeresFenster

    Public Const Key As String = "O_PE"

    Public Sub New()
        MyBase.New(Key, Function() Sp.PosEi(0))
    End Sub
End Class
End Namespace
