Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "3_ZB". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.ZE3(0), the same text the CAD menu shows for "3_ZB" (CAD.10.vb).
''' </summary>
Public Class Zentrierbohrung3D
    Inherits LeeresFenster

    Public Const Key As String = "3_ZB"

    Public Sub New()
        MyBase.New(Key, Function() Sp.ZE3(0))
    End Sub
End Class
End Namespace
