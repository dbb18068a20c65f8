Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "S_TE". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Text(0), the same text the CAD menu shows for "S_TE" (CAD.10.vb).
''' </summary>
Public Class Bearbeitungstext
    Inherits LeeresFenster

    Public Const Key As String = "S_TE"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Text(0))
    End Sub
End Class
End Namespace
