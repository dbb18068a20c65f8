Namespace ZendeRo_Win_25
''' <summary>
''' Window of Fenster key "V_RA". The program holds no work of this window yet, so it opens,
''' is placed and closes like the other windows and does no more. Its caption is the text
''' Sp.Ra(0), the same text the CAD menu shows for "V_RA" (CAD.10.vb).
''' </summary>
Public Class Rahmen
    Inherits LeeresFenster

    Public Const Key As String = "V_RA"

    Public Sub New()
        MyBase.New(Key, Function() Sp.Ra(0))
    End Sub
End Class
End Namespace
