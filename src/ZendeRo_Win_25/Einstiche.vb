Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "Z_EI". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Eins(0), the same text the CAD menu shows for "Z_EI" (CAD.10.vb).
''' </summary>
Public Class Einstiche
    Inherits LeeresFenster

    Public Const Key As String = "Z_EI"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Eins(0))
    End Sub
End Class
End Namespace
