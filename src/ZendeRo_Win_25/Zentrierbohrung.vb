Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "S_ZB". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Zen(0), the same text the CAD menu shows for "S_ZB" (CAD.10.vb).
''' </summary>
Public Class Zentrierbohrung
    Inherits LeeresFenster

    Public Const Key As String = "S_ZB"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Zen(0))
    End Sub
End Class
End Namespace
