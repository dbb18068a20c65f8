Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "P_AL". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.ATT(0), the same text the CAD menu shows for "P_AL" (CAD.10.vb).
''' </summary>
Public Class AttListe
    Inherits LeeresFenster

    Public Const Key As String = "P_AL"

    Public Sub New()
        MyBase.New(Key, Function() Sp.ATT(0))
    End Sub
End Class
End Namespace
