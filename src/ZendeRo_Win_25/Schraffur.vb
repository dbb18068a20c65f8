Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "Z_SR". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.SRA(0), the same text the CAD menu shows for "Z_SR" (CAD.10.vb).
''' </summary>
Public Class Schraffur
    Inherits LeeresFenster

    Public Const Key As String = "Z_SR"

    Public Sub New()
        MyBase.New(Key, Function() Sp.SRA(0))
    End Sub
End Class
End Namespace
