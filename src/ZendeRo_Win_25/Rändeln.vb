Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "S_RA". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Rae(0), the same text the CAD menu shows for "S_RA" (CAD.10.vb).
''' </summary>
Public Class Rändeln
    Inherits LeeresFenster

    Public Const Key As String = "S_RA"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Rae(0))
    End Sub
End Class
End Namespace
