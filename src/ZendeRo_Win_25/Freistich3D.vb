Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "3_FS". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.FR3(0), the same text the CAD menu shows for "3_FS" (CAD.10.vb).
''' </summary>
Public Class Freistich3D
    Inherits LeeresFenster

    Public Const Key As String = "3_FS"

    Public Sub New()
        MyBase.New(Key, Function() Sp.FR3(0))
    End Sub
End Class
End Namespace
