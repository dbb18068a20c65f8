Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "B_TL". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Tol(22), the same text the CAD menu shows for "B_TL" (CAD.10.vb).
''' </summary>
Public Class ToleranzListe
    Inherits LeeresFenster

    Public Const Key As String = "B_TL"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Tol(22))
    End Sub
End Class
End Namespace
