Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "P_DE". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Des(0), the same text the CAD menu shows for "P_DE" (CAD.10.vb).
''' </summary>
Public Class Design
    Inherits LeeresFenster

    Public Const Key As String = "P_DE"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Des(0))
    End Sub
End Class
End Namespace
