Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "P_BK" (UCS). The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the first text
''' of the language section [BKS] (Sp.BKS), which no other code reads.
''' </summary>
Public Class BKS
    Inherits LeeresFenster

    Public Const Key As String = "P_BK"

    Public Sub New()
        MyBase.New(Key, Function() Sp.BKS(0))
    End Sub
End Class
End Namespace
