Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "Z_BO". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Bo(0), the same text the CAD menu shows for "Z_BO" (CAD.10.vb).
''' </summary>
Public Class Bohrungen
    Inherits LeeresFenster

    Public Const Key As String = "Z_BO"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Bo(0))
    End Sub
End Class
End Namespace
